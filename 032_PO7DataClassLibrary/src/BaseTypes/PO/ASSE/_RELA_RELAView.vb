Imports ObroFen
Imports ObroFen.Common
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.ValueConverter.Generic
Imports ObroFen.ValueConverter
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports System.ComponentModel

Namespace BaseTypes.PO.ASSE

    ''' <summary>
    ''' View over _RELA_RELA rows. It flattens each relation row and its child rows into view
    ''' columns and adds Directed columns that switch between left and right side by BACKWARD. The
    ''' nested table classes define the stored shape, and _RELA_RELARowView exposes the view columns
    ''' as typed properties.
    ''' </summary>
    Public Class _RELA_RELAView
        Inherits global.ObroFen.Data.Specialized.ModelView

#Region " Type"
        ''' <summary>
        ''' Each field holds one view column. All are assigned only in CreateColumns and handed out
        ''' by the read-only properties below, which the row view's typed properties use on every
        ''' Get and Set. In every declaration the second type argument is the type of the bound
        ''' source column: String for child-table columns, and Boolean where the bound column is
        ''' BACKWARD, even when the shown value comes from a child table.
        ''' </summary>
        Protected _RelationDescriptionColumn As ModelColumn(Of System.String, System.String)
        Protected _LeftContextColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' LeftDescription and LeftPkey read the same left pkey child row, VALUE and VALUEDB
        ''' respectively. The right side pairs RightDescription with RightPkey in the same way, so
        ''' each side's key and description always come from one child row.
        ''' </summary>
        Protected _LeftDescriptionColumn As ModelColumn(Of System.String, System.String)
        Protected _LeftPkeyColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' These four raw string columns expose VALUE, VALUE1, VALUE3 and VALUE4 of the relation
        ''' child row. VALUE2 and VALUE5 to VALUE8 appear only in Boolean form, through
        ''' RelationBidirectional, Equal, Up, Down and Directed, so the view offers no string form
        ''' of those five stored columns.
        ''' </summary>
        Protected __RELA_RELATION_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected __RELA_RELATION_VALUE1Column As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' Boolean on the view side and String on the stored side. The StringBooleanConverter
        ''' passed in CreateColumns translates between them for this column, and the same pairing is
        ''' used by Equal, Up, Down and Directed.
        ''' </summary>
        Protected _RelationBidirectionalColumn As ModelColumn(Of System.Boolean, System.String)
        Protected __RELA_RELATION_VALUE3Column As ModelColumn(Of System.String, System.String)
        Protected __RELA_RELATION_VALUE4Column As ModelColumn(Of System.String, System.String)
        Protected _EqualColumn As ModelColumn(Of System.Boolean, System.String)
        Protected _UpColumn As ModelColumn(Of System.Boolean, System.String)
        Protected _DownColumn As ModelColumn(Of System.Boolean, System.String)
        Protected _RelationColumn As ModelColumn(Of System.String, System.String)
        Protected _RightContextColumn As ModelColumn(Of System.String, System.String)
        Protected _RightDescriptionColumn As ModelColumn(Of System.String, System.String)
        Protected _RightPkeyColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' The only field whose view and source types are both Boolean. It binds BACKWARD with no
        ''' converter, so the view shows the stored flag exactly as the main row holds it.
        ''' </summary>
        Protected _BackwardColumn As ModelColumn(Of System.Boolean, System.Boolean)
        ''' <summary>
        ''' The six Object-typed fields, these five and DirectedRelatedId, share one pattern.
        ''' BACKWARD is their bound column, and a SelectCaseConverter chooses which child column
        ''' supplies the value that is shown.
        ''' </summary>
        Protected _DirectedRelatedContextColumn As ModelColumn(Of System.Object, System.Boolean)
        Protected _DirectedRelatedDescriptionColumn As ModelColumn(Of System.Object, System.Boolean)
        Protected _DirectedRelatedPkeyColumn As ModelColumn(Of System.Object, System.Boolean)
        Protected _DirectedRelationIconColumn As ModelColumn(Of System.Object, System.Boolean)
        Protected _DirectedRelationTextColumn As ModelColumn(Of System.Object, System.Boolean)
        Protected _DirectedColumn As ModelColumn(Of System.Boolean, System.String)
        Protected _DirectedRelatedIdColumn As ModelColumn(Of System.Object, System.Boolean)

        ''' <summary>
        ''' View on the given table without a parent row; CreateView uses this when the parent row
        ''' is null.
        ''' </summary>
        Public Sub New(ByVal mt As _RELA_RELATable)
            ' "_RELA_RELA" is also the name _RELA_RELATable passes to its base and the key
            ' CreateColumns uses to fetch the main table from _tables, so these strings must stay
            ' equal. All five constructors of this view pass the same name.
            MyBase.New("_RELA_RELA", mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads tie the view to an ASSE row view, an ASSE row, or a _RELA_RELA
        ''' row or row view, through the given relation. All of them use the name "_RELA_RELA".
        ''' </summary>
        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)
            ' For a parent that is an ASSE row view. CreateView on _RELA_RELATable picks this
            ' overload when the parent row tests as ASSEView.ASSERowView, which is the first type
            ' it checks after the null case.
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, for a plain ASSE table row instead of its row view.
        ''' CreateView tests for the row view first and reaches this overload only when that test
        ''' fails.
        ''' </summary>
        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a row view of this same view type as parent, so one _RELA_RELA view can hang under
        ''' a _RELA_RELA row view through the relation passed in.
        ''' </summary>
        Public Sub New(ByVal parentRow As _RELA_RELARowView, ByVal relation As ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart for a stored _RELA_RELA row. CreateView reaches it only after the
        ''' _RELA_RELARowView test has failed for the same parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As _RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' Every table is taken from _tables by its name, and each entry must be of the typed
            ' class declared here. One view row spans a _RELA_RELA row and its child rows in five
            ' of the seven child tables; the two user data tables are not read by the view.
            Dim t As _RELA_RELATable = Me._tables.Value("_RELA_RELA")
            Dim t_RELA_LEFTCONTEXT As _RELA_LEFTCONTEXTTable = Me._tables.Value("_RELA_LEFTCONTEXT")
            Dim t_RELA_LEFTPKEY As _RELA_LEFTPKEYTable = Me._tables.Value("_RELA_LEFTPKEY")
            Dim t_RELA_RELATION As _RELA_RELATIONTable = Me._tables.Value("_RELA_RELATION")
            Dim t_RELA_RIGHTCONTEXT As _RELA_RIGHTCONTEXTTable = Me._tables.Value("_RELA_RIGHTCONTEXT")
            Dim t_RELA_RIGHTPKEY As _RELA_RIGHTPKEYTable = Me._tables.Value("_RELA_RIGHTPKEY")

            ' RelationDescription and Backward are the only view columns bound straight to stored
            ' columns of the main table. The Directed columns also bind the main table, but only
            ' through BACKWARD as their switch, and their shown values come from child tables.
            Me._RelationDescriptionColumn = New ModelColumn(Of System.String, System.String)("RelationDescription", t.BEZEICHNUNGColumn)
            ' Each column is added right after it is built, so the order of Me.Columns follows
            ' this method, with RelationDescription first and DirectedRelatedId last. Inserting a
            ' new column between two Add calls changes the position of every later one.
            Me.Columns.Add(Me._RelationDescriptionColumn)
            ' Each side uses two child tables. The context table supplies the context key. The
            ' pkey table supplies both the key (VALUEDB) and its description (VALUE).
            Me._LeftContextColumn = New ModelColumn(Of System.String, System.String)("LeftContext", t_RELA_LEFTCONTEXT.VALUEDBColumn)
            ' LeftContext binds only VALUEDB of the left context row. A write through the view
            ' sets that key alone. It skips both the copy into VALUE and the clearing of VALUE1
            ' and VALUE2 that the row property _RELA_LEFTCONTEXT performs.
            Me.Columns.Add(Me._LeftContextColumn)
            ' LeftDescription binds VALUE, which the row property _RELA_LEFTPKEY resets to the key
            ' on every key change. A description written here therefore lasts only until the left
            ' key is next changed through that row property.
            Me._LeftDescriptionColumn = New ModelColumn(Of System.String, System.String)("LeftDescription", t_RELA_LEFTPKEY.VALUEColumn)
            Me.Columns.Add(Me._LeftDescriptionColumn)
            ' A key written through LeftPkey reaches VALUEDB alone. Example: with VALUEDB and
            ' VALUE both "K1", writing "K2" here leaves LeftDescription at "K1". The row property
            ' _RELA_LEFTPKEY would set both columns to "K2".
            Me._LeftPkeyColumn = New ModelColumn(Of System.String, System.String)("LeftPkey", t_RELA_LEFTPKEY.VALUEDBColumn)
            Me.Columns.Add(Me._LeftPkeyColumn)
            ' This stored column is the one DirectedRelationText yields for a forward row, so what
            ' is written here is what a forward row shows as its directed text.
            Me.__RELA_RELATION_VALUEColumn = New ModelColumn(Of System.String, System.String)("_RELA_RELATION_VALUE", t_RELA_RELATION.VALUEColumn)
            Me.Columns.Add(Me.__RELA_RELATION_VALUEColumn)
            ' VALUE1 is what DirectedRelationText yields when BACKWARD is True. This column gives
            ' the same raw string for every row, whatever BACKWARD holds.
            Me.__RELA_RELATION_VALUE1Column = New ModelColumn(Of System.String, System.String)("_RELA_RELATION_VALUE1", t_RELA_RELATION.VALUE1Column)
            Me.Columns.Add(Me.__RELA_RELATION_VALUE1Column)
            ' The relation child table stores its flags as strings. StringBooleanConverter turns
            ' VALUE2 into the Boolean RelationBidirectional; Equal, Up, Down and Directed do the
            ' same with VALUE5 to VALUE8.
            Me._RelationBidirectionalColumn = New ModelColumn(Of System.Boolean, System.String)("RelationBidirectional", t_RELA_RELATION.VALUE2Column, New StringBooleanConverter())
            Me.Columns.Add(Me._RelationBidirectionalColumn)
            ' VALUE3 is the icon source for forward rows. Here the raw string is exposed for every
            ' row, whatever BACKWARD holds.
            Me.__RELA_RELATION_VALUE3Column = New ModelColumn(Of System.String, System.String)("_RELA_RELATION_VALUE3", t_RELA_RELATION.VALUE3Column)
            Me.Columns.Add(Me.__RELA_RELATION_VALUE3Column)
            ' VALUE4 is the icon source for backward rows, exposed raw here for every row as well.
            Me.__RELA_RELATION_VALUE4Column = New ModelColumn(Of System.String, System.String)("_RELA_RELATION_VALUE4", t_RELA_RELATION.VALUE4Column)
            Me.Columns.Add(Me.__RELA_RELATION_VALUE4Column)
            ' Equal, Up and Down each get their own StringBooleanConverter instance, as do
            ' RelationBidirectional and Directed, so no converter object is shared between view
            ' columns.
            Me._EqualColumn = New ModelColumn(Of System.Boolean, System.String)("Equal", t_RELA_RELATION.VALUE5Column, New StringBooleanConverter())
            Me.Columns.Add(Me._EqualColumn)
            ' Up reads VALUE6, the column tagged UP in the relation child table.
            Me._UpColumn = New ModelColumn(Of System.Boolean, System.String)("Up", t_RELA_RELATION.VALUE6Column, New StringBooleanConverter())
            Me.Columns.Add(Me._UpColumn)
            ' Down reads VALUE7, the column tagged DOWN in the relation child table.
            Me._DownColumn = New ModelColumn(Of System.Boolean, System.String)("Down", t_RELA_RELATION.VALUE7Column, New StringBooleanConverter())
            Me.Columns.Add(Me._DownColumn)
            ' Relation binds VALUEDB, the key, of the relation child table, while
            ' _RELA_RELATION_VALUE binds VALUE, its description. This is the column itself, not
            ' the row property _RELA_RELATION whose setter clears VALUE1 to VALUE8.
            Me._RelationColumn = New ModelColumn(Of System.String, System.String)("Relation", t_RELA_RELATION.VALUEDBColumn)
            ' Example: a relation child row with VALUEDB "A" and VALUE "A". Writing "X" through
            ' this column leaves VALUE at "A" and VALUE1 to VALUE8 as they were. A forward row's
            ' DirectedRelationText therefore still shows "A".
            Me.Columns.Add(Me._RelationColumn)
            ' The right side mirrors the left. RightContext binds the right context row's VALUEDB,
            ' and a write here skips the VALUE copy and the VALUE1 and VALUE2 clearing done by the
            ' row property _RELA_RIGHTCONTEXT.
            Me._RightContextColumn = New ModelColumn(Of System.String, System.String)("RightContext", t_RELA_RIGHTCONTEXT.VALUEDBColumn)
            Me.Columns.Add(Me._RightContextColumn)
            ' RightDescription binds VALUE of the right pkey row, which is also the value
            ' DirectedRelatedDescription yields for a forward row.
            Me._RightDescriptionColumn = New ModelColumn(Of System.String, System.String)("RightDescription", t_RELA_RIGHTPKEY.VALUEColumn)
            Me.Columns.Add(Me._RightDescriptionColumn)
            ' RightPkey binds VALUEDB of the right pkey row, which is also the value
            ' DirectedRelatedPkey and DirectedRelatedId yield for a forward row.
            Me._RightPkeyColumn = New ModelColumn(Of System.String, System.String)("RightPkey", t_RELA_RIGHTPKEY.VALUEDBColumn)
            Me.Columns.Add(Me._RightPkeyColumn)
            ' BACKWARD is a plain Boolean on the main table with no converter. It is also the
            ' source of every Directed column below, so those columns switch sides only through
            ' this value.
            Me._BackwardColumn = New ModelColumn(Of System.Boolean, System.Boolean)("Backward", t.BACKWARDColumn)
            ' Backward is added before the Directed columns, but those columns bind
            ' t.BACKWARDColumn directly rather than this view column. Their switch reads the
            ' stored flag itself.
            Me.Columns.Add(Me._BackwardColumn)
            ' The directed columns pick a side by BACKWARD. The KeyValuePair ties the value False
            ' to the RIGHTCONTEXT VALUEDB column. The LEFTCONTEXT VALUEDB column is the first
            ' argument, used when BACKWARD is True. So a forward row yields the right context and
            ' a backward row the left. Both source columns are found by table and column name
            ' strings, so those strings must stay equal to the names the child tables pass to
            ' their base constructor.
            Me._DirectedRelatedContextColumn = New ModelColumn(Of System.Object, System.Boolean)("DirectedRelatedContext", t.BACKWARDColumn, New SelectCaseConverter(Of System.Boolean)(Me.Table.Column("_RELA_LEFTCONTEXT", "VALUEDB"), New KeyValuePair(Of ObroFen.Data.ModelColumn, System.Boolean)(Me.Table.Column("_RELA_RIGHTCONTEXT", "VALUEDB"), CBool("False"))), False)
            Me.Columns.Add(Me._DirectedRelatedContextColumn)
            ' Same switch for the description: False gives VALUE of the right pkey row, True gives
            ' VALUE of the left pkey row. This reads VALUE, the description the key setters copy
            ' in, not the key in VALUEDB.
            Me._DirectedRelatedDescriptionColumn = New ModelColumn(Of System.Object, System.Boolean)("DirectedRelatedDescription", t.BACKWARDColumn, New SelectCaseConverter(Of System.Boolean)(Me.Table.Column("_RELA_LEFTPKEY", "VALUE"), New KeyValuePair(Of ObroFen.Data.ModelColumn, System.Boolean)(Me.Table.Column("_RELA_RIGHTPKEY", "VALUE"), CBool("False"))), False)
            Me.Columns.Add(Me._DirectedRelatedDescriptionColumn)
            ' Key of the related side: RIGHTPKEY VALUEDB for a forward row, LEFTPKEY VALUEDB for a
            ' backward row.
            Me._DirectedRelatedPkeyColumn = New ModelColumn(Of System.Object, System.Boolean)("DirectedRelatedPkey", t.BACKWARDColumn, New SelectCaseConverter(Of System.Boolean)(Me.Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ObroFen.Data.ModelColumn, System.Boolean)(Me.Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), CBool("False"))), False)
            ' DirectedRelatedPkey reads VALUEDB, the key, while DirectedRelatedDescription above
            ' reads VALUE. Once a description has been written into VALUE on its own, the two show
            ' different strings for the same side.
            Me.Columns.Add(Me._DirectedRelatedPkeyColumn)
            ' Icon source: VALUE3 (tagged ICOIDX) when BACKWARD is False, VALUE4 (tagged ICOREV)
            ' when it is True. The _RELA_RELATION row setter clears both whenever the relation key
            ' changes, so this column yields Nothing until they are filled again.
            Me._DirectedRelationIconColumn = New ModelColumn(Of System.Object, System.Boolean)("DirectedRelationIcon", t.BACKWARDColumn, New SelectCaseConverter(Of System.Boolean)(Me.Table.Column("_RELA_RELATION", "VALUE4"), New KeyValuePair(Of ObroFen.Data.ModelColumn, System.Boolean)(Me.Table.Column("_RELA_RELATION", "VALUE3"), CBool("False"))), False)
            Me.Columns.Add(Me._DirectedRelationIconColumn)
            ' Text source: VALUE when BACKWARD is False, VALUE1 (tagged DESCBW) when it is True. A
            ' relation key change sets VALUE to the key and VALUE1 to Nothing. For example, after
            ' setting the relation to "X", a forward row shows "X" and a backward row shows
            ' Nothing until VALUE1 is filled again.
            Me._DirectedRelationTextColumn = New ModelColumn(Of System.Object, System.Boolean)("DirectedRelationText", t.BACKWARDColumn, New SelectCaseConverter(Of System.Boolean)(Me.Table.Column("_RELA_RELATION", "VALUE1"), New KeyValuePair(Of ObroFen.Data.ModelColumn, System.Boolean)(Me.Table.Column("_RELA_RELATION", "VALUE"), CBool("False"))), False)
            Me.Columns.Add(Me._DirectedRelationTextColumn)
            ' Bound to VALUE8 of the relation child row, not to BACKWARD, so flipping BACKWARD
            ' leaves this value as it is. It is built like Equal, Up and Down rather than like the
            ' columns around it.
            Me._DirectedColumn = New ModelColumn(Of System.Boolean, System.String)("Directed", t_RELA_RELATION.VALUE8Column, New StringBooleanConverter())
            Me.Columns.Add(Me._DirectedColumn)
            ' Built from the same source columns and the same switch as DirectedRelatedPkey, so
            ' both yield the same value. They are separate column objects, so editing one
            ' definition does not change the other.
            Me._DirectedRelatedIdColumn = New ModelColumn(Of System.Object, System.Boolean)("DirectedRelatedId", t.BACKWARDColumn, New SelectCaseConverter(Of System.Boolean)(Me.Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ObroFen.Data.ModelColumn, System.Boolean)(Me.Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), CBool("False"))), False)
            Me.Columns.Add(Me._DirectedRelatedIdColumn)

        End Sub

        ''' <summary>
        ''' Each accessor returns its field unchanged and returns Nothing until CreateColumns has
        ''' assigned that field. The row view calls these accessors by name, so renaming one also
        ''' means renaming its use in _RELA_RELARowView.
        ''' </summary>
        Public ReadOnly Property RelationDescriptionColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._RelationDescriptionColumn
            End Get
        End Property
        Public ReadOnly Property LeftContextColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._LeftContextColumn
            End Get
        End Property
        Public ReadOnly Property LeftDescriptionColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._LeftDescriptionColumn
            End Get
        End Property
        Public ReadOnly Property LeftPkeyColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._LeftPkeyColumn
            End Get
        End Property
        ''' <summary>
        ''' The field behind this accessor carries a second leading underscore. The accessor's name
        ''' already starts with one, and a field named exactly like the property could not be
        ''' declared beside it.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_VALUEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me.__RELA_RELATION_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property _RELA_RELATION_VALUE1Column() As ModelColumn(Of System.String, System.String)
            Get
                Return Me.__RELA_RELATION_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property RelationBidirectionalColumn() As ModelColumn(Of System.Boolean, System.String)
            Get
                Return Me._RelationBidirectionalColumn
            End Get
        End Property
        Public ReadOnly Property _RELA_RELATION_VALUE3Column() As ModelColumn(Of System.String, System.String)
            Get
                Return Me.__RELA_RELATION_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property _RELA_RELATION_VALUE4Column() As ModelColumn(Of System.String, System.String)
            Get
                Return Me.__RELA_RELATION_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property EqualColumn() As ModelColumn(Of System.Boolean, System.String)
            Get
                Return Me._EqualColumn
            End Get
        End Property
        Public ReadOnly Property UpColumn() As ModelColumn(Of System.Boolean, System.String)
            Get
                Return Me._UpColumn
            End Get
        End Property
        Public ReadOnly Property DownColumn() As ModelColumn(Of System.Boolean, System.String)
            Get
                Return Me._DownColumn
            End Get
        End Property
        Public ReadOnly Property RelationColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._RelationColumn
            End Get
        End Property
        Public ReadOnly Property RightContextColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._RightContextColumn
            End Get
        End Property
        Public ReadOnly Property RightDescriptionColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._RightDescriptionColumn
            End Get
        End Property
        Public ReadOnly Property RightPkeyColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return Me._RightPkeyColumn
            End Get
        End Property
        ''' <summary>
        ''' The only column accessor here typed Boolean on both sides. Every other Boolean view
        ''' column in this view stores a string and converts it.
        ''' </summary>
        Public ReadOnly Property BackwardColumn() As ModelColumn(Of System.Boolean, System.Boolean)
            Get
                Return Me._BackwardColumn
            End Get
        End Property
        ''' <summary>
        ''' This accessor and the other Object, Boolean accessors hand out columns whose bound
        ''' column is BACKWARD. The child column that is actually shown is chosen inside their
        ''' converter.
        ''' </summary>
        Public ReadOnly Property DirectedRelatedContextColumn() As ModelColumn(Of System.Object, System.Boolean)
            Get
                Return Me._DirectedRelatedContextColumn
            End Get
        End Property
        Public ReadOnly Property DirectedRelatedDescriptionColumn() As ModelColumn(Of System.Object, System.Boolean)
            Get
                Return Me._DirectedRelatedDescriptionColumn
            End Get
        End Property
        Public ReadOnly Property DirectedRelatedPkeyColumn() As ModelColumn(Of System.Object, System.Boolean)
            Get
                Return Me._DirectedRelatedPkeyColumn
            End Get
        End Property
        Public ReadOnly Property DirectedRelationIconColumn() As ModelColumn(Of System.Object, System.Boolean)
            Get
                Return Me._DirectedRelationIconColumn
            End Get
        End Property
        Public ReadOnly Property DirectedRelationTextColumn() As ModelColumn(Of System.Object, System.Boolean)
            Get
                Return Me._DirectedRelationTextColumn
            End Get
        End Property
        ''' <summary>
        ''' Despite its name, DirectedColumn is typed like EqualColumn, Boolean over String, and not
        ''' like the Object-typed Directed accessors around it.
        ''' </summary>
        Public ReadOnly Property DirectedColumn() As ModelColumn(Of System.Boolean, System.String)
            Get
                Return Me._DirectedColumn
            End Get
        End Property
        Public ReadOnly Property DirectedRelatedIdColumn() As ModelColumn(Of System.Object, System.Boolean)
            Get
                Return Me._DirectedRelatedIdColumn
            End Get
        End Property


        ''' <summary>
        ''' Every row view this view creates is a _RELA_RELARowView with this view as container,
        ''' which the casts in that class depend on.
        ''' </summary>
        Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New _RELA_RELARowView(Me, innerRow)
        End Function


        ''' <summary>
        ''' Must name the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(_RELA_RELARowView)
            End Get
        End Property

        ''' <summary>
        ''' Stored relation row: PKEY, description BEZEICHNUNG, the BACKWARD flag and REFPKEY. All
        ''' other relation data lives in seven child tables whose REFPKEY equals this PKEY.
        ''' </summary>
        Public Class _RELA_RELATable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields, so each is set once, in whichever constructor runs. Both
            ''' constructors build new column objects, so a table made by Clone has its own columns
            ''' rather than these.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' BACKWARD is the only Boolean column stored in any table of this file. Apart from the
            ''' Int32 IDX columns of the child tables, every other stored column holds a string.
            ''' </summary>
            Public ReadOnly BACKWARDColumn As ModelColumn(Of System.Boolean)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)

            ''' <summary>
            ''' Clone builds its copy from this constructor. It adds the columns but creates no
            ''' child tables and no relations, unlike the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_RELA")
                ' PKEY is the only column in this table flagged IsPKey. InitRow later writes the
                ' row identifier into PrimaryKeyColumn.
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New ModelColumn(Of System.String)("BEZEICHNUNG")
                Me.BACKWARDColumn = New ModelColumn(Of System.Boolean)("BACKWARD")
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")

                ' AddColumns comes before InitClass in every constructor in this file. Moving
                ' InitClass earlier would run it on a table without its columns.
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Order matters here: columns first, then the child tables, then relations that find
            ''' those tables by name, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                ' Unlike the protected constructor, this one passes the ASSE parent table to the
                ' base, which is how this table gets attached under ASSE.
                MyBase.New("_RELA_RELA", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New ModelColumn(Of System.String)("BEZEICHNUNG")
                Me.BACKWARDColumn = New ModelColumn(Of System.Boolean)("BACKWARD")
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                ' CreateRelation below looks up PKEY by name through Me.Columns.Column("PKEY"), so
                ' the column must already be in the collection. AddColumns is what puts it there.
                Me.AddColumns()
                Me.CreateChildTables()
                ' The relations must come after CreateChildTables because each one looks up the
                ' child REFPKEY column by table name. Each child REFPKEY holds the PKEY of its
                ' _RELA_RELA row, which is the value the lazy getters in _RELA_RELARow search for.
                Me.CreateRelation("RELA_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("_RELA_USERDATZUIDBER", "REFPKEY"), True)
                Me.CreateRelation("RELA_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("_RELA_USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("RELA_LEFTCONTEXT", Me.Columns.Column("PKEY"), Me.Column("_RELA_LEFTCONTEXT", "REFPKEY"), True)
                Me.CreateRelation("RELA_LEFTPKEY", Me.Columns.Column("PKEY"), Me.Column("_RELA_LEFTPKEY", "REFPKEY"), True)
                Me.CreateRelation("RELA_RIGHTCONTEXT", Me.Columns.Column("PKEY"), Me.Column("_RELA_RIGHTCONTEXT", "REFPKEY"), True)
                Me.CreateRelation("RELA_RIGHTPKEY", Me.Columns.Column("PKEY"), Me.Column("_RELA_RIGHTPKEY", "REFPKEY"), True)
                Me.CreateRelation("RELA_RELATION", Me.Columns.Column("PKEY"), Me.Column("_RELA_RELATION", "REFPKEY"), True)

                ' InitClass runs last here, after the table has its columns, its seven child
                ' tables and the relations to them.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' InitClone receives a table from the protected constructor, which has no child tables
            ''' or relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Every table class in this file clones the same way, by passing a fresh instance
                ' from its protected constructor to InitClone.
                Return Me.InitClone(New _RELA_RELATable())
            End Function
            Protected Sub AddColumns()
                ' Columns are added in declaration order: PKEY, BEZEICHNUNG, BACKWARD, REFPKEY. A
                ' new field must be built in both constructors and added here, because AddColumns
                ' adds only what the constructors created.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.BACKWARDColumn)
                Me.Columns.Add(Me.REFPKEYColumn)

            End Sub
            ''' <summary>
            ''' The new tables go into locals that are never used again. CreateRelation and the
            ''' view's CreateColumns reach them only by name, so each name passed to a child's base
            ''' constructor must stay equal to the strings used there.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Being Overridable, this method can be replaced in a subclass. A replacement must
                ' still create tables under all seven names, because the public constructor
                ' relates each of them right after this call returns.
                Dim t_RELA_USERDATZUIDBER As New _RELA_USERDATZUIDBERTable(Me)
                Dim t_RELA_USERDATAENIDBER As New _RELA_USERDATAENIDBERTable(Me)
                Dim t_RELA_LEFTCONTEXT As New _RELA_LEFTCONTEXTTable(Me)
                Dim t_RELA_LEFTPKEY As New _RELA_LEFTPKEYTable(Me)
                Dim t_RELA_RIGHTCONTEXT As New _RELA_RIGHTCONTEXTTable(Me)
                Dim t_RELA_RIGHTPKEY As New _RELA_RIGHTPKEYTable(Me)
                Dim t_RELA_RELATION As New _RELA_RELATIONTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of the parent row. A null parent
            ''' gives a view on this table with no parent row; a parent of any other type goes to
            ''' the base class.
            ''' </summary>
            Public Overloads Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New _RELA_RELAView(Me)
                End If
                ' The tests run top to bottom and the first match wins. Each DirectCast follows a
                ' TypeOf test on the same type, so these casts do not throw.
                If TypeOf parentRow Is ASSEView.ASSERowView Then
                    Return New _RELA_RELAView(DirectCast(parentRow, ASSEView.ASSERowView), parentRelation)
                End If
                If TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
                    Return New _RELA_RELAView(DirectCast(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                End If
                If TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then
                    Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
                End If
                If TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then
                    Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
                End If
                ' Any other parent type is handed to the base class's CreateView with the relation
                ' and row unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row starts with its row identifier as primary key. Rows made by the
                ' lazy child getters get a GUID right after, so their PKEY differs from their row
                ' identifier.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' NewRow builds the typed row and passes it through InitRow before returning it.
                ' Every row from this method therefore already carries a primary key equal to its
                ' row identifier.
                Return Me.InitRow(New _RELA_RELARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_RELARow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' This table reports Defined, while every child table in this file reports
                    ' Improvised.
                    Return enumTableKind.Defined
                End Get
            End Property

            Public Class _RELA_RELARow
                Inherits global.ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table parameter is typed _RELA_RELATable, the container type that the
                ''' DirectCast in every property below expects.
                ''' </summary>
                Public Sub New(ByVal table As _RELA_RELATable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        ' DirectCast requires the row's container to be a _RELA_RELATable; in any
                        ' other table every typed property throws InvalidCastException. The typed
                        ' row classes below follow the same rule for their own tables.
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' This is the same PKEY that InitRow filled with the row identifier.
                        ' Assigning a new value also changes the REFPKEY stored by any child row
                        ' created afterwards.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATable).PKEYColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' BEZEICHNUNG is what the view shows and edits as RelationDescription.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATable).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property BACKWARD() As System.Boolean
                    Get
                        Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELATable).BACKWARDColumn)
                    End Get
                    Set(ByVal value As System.Boolean)
                        ' Example: with left pkey VALUEDB "L1" and right pkey VALUEDB "R1",
                        ' setting BACKWARD to True changes the view's DirectedRelatedPkey from
                        ' "R1" to "L1". No child row is touched; only the switch value changes.
                        Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELATable).BACKWARDColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' This REFPKEY belongs to the main row itself. The child getters below
                        ' never read it; they match their children's REFPKEY against this row's
                        ' PKEY.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATable).REFPKEYColumn, value)
                    End Set
                End Property

                'Child Row for Child _RELA_USERDATZUIDBER

                Public ReadOnly Property _RELA_USERDATZUIDBER_Row() As _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
                    Get
                        ' Reading this property changes data. If no child row has REFPKEY equal to
                        ' this row's PKEY, a new one is created and added to the child table. That
                        ' makes reading _RELA_USERDATZUIDBER or _RELA_USERDATZUIDBER_DESC enough
                        ' to create it. Only the first matching row is used; any further rows with
                        ' the same REFPKEY are ignored here.
                        Dim t As _RELA_USERDATZUIDBERTable = Me.GetSafeChildTableProperties("_RELA_USERDATZUIDBER")
                        ' The REFPKEY index is searched with this row's current PKEY, and REFPKEY
                        ' is written only when a child is created. If PKEY changes after child
                        ' rows exist, they are no longer found, and the next read creates another
                        ' one.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' A count of 0 means no child row carries this PKEY yet. Any higher count
                        ' returns the first row, so this getter never inserts a second child while
                        ' one already matches.
                        If contents.Count <> 0 Then
                            ' The cast expects the matched row to be of the typed row class, which
                            ' is the only class the child table's NewRow creates.
                            Return DirectCast(contents(0), _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
                        Else
                            ' t.NewRow is the child table's own override, so the cast matches the
                            ' typed row it builds and that row already carries InitRow's primary
                            ' key.
                            Dim result As _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow = DirectCast(t.NewRow(), _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
                            ' InitRow in t.NewRow has already set PKEY to the row identifier; this
                            ' replaces it. Format "N" gives 32 hexadecimal digits without hyphens,
                            ' against 36 characters in the default format.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            ' Both keys are set before AddRow, so the row enters the child table
                            ' already linked to this row.
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            ' Returns the row just added, so a caller such as the setter below can
                            ' write into it at once.
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_USERDATZUIDBER() As System.String
                    Get
                        ' Reading the key goes through the lazy getter above, so it also creates
                        ' the child row when it is missing. No code here sets VALUEDB on a freshly
                        ' created child, so its value at that point is whatever the row starts
                        ' with.
                        Return Me._RELA_USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        ' Because the row is fetched first, a setter call creates the child row if
                        ' it did not exist, even when the comparison then finds nothing to write.
                        Dim result = Me._RELA_USERDATZUIDBER_Row
                        ' Writes happen only when the key changes, so reassigning the same key
                        ' leaves VALUE untouched. On a change the description starts equal to the
                        ' key: setting "A" gives VALUEDB "A" and VALUE "A".
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            ' VALUEDB and VALUE receive the same value here, so writing one before
                            ' the other makes no difference to the result.
                            result.VALUEDB = value
                            result.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which equals the key set through _RELA_USERDATZUIDBER until a
                ''' different description is written into it.
                ''' </summary>
                Public ReadOnly Property _RELA_USERDATZUIDBER_DESC() As System.String
                    Get
                        ' Like the key getter, this reads through the lazy child getter and can
                        ' create the row.
                        Return Me._RELA_USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                'Child Row for Child _RELA_USERDATAENIDBER

                Public ReadOnly Property _RELA_USERDATAENIDBER_Row() As _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
                    Get
                        ' Same create-on-read as _RELA_USERDATZUIDBER_Row: when no row matches,
                        ' reading adds one with a GUID key and REFPKEY equal to this PKEY.
                        Dim t As _RELA_USERDATAENIDBERTable = Me.GetSafeChildTableProperties("_RELA_USERDATAENIDBER")
                        ' The child table is fetched under "_RELA_USERDATAENIDBER", the name its
                        ' constructor gives its base, and is searched with this row's current
                        ' PKEY.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If contents.Count <> 0 Then
                            Return DirectCast(contents(0), _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
                        Else
                            Dim result As _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow = DirectCast(t.NewRow(), _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Added with both keys already set, as every created child in this
                            ' class is.
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_USERDATAENIDBER() As System.String
                    Get
                        ' Returns the key column, while _RELA_USERDATAENIDBER_DESC returns VALUE
                        ' from the same child row.
                        Return Me._RELA_USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        ' As with the other setters, the child row exists after this line whatever
                        ' value is being assigned.
                        Dim result = Me._RELA_USERDATAENIDBER_Row
                        ' Written only on change; VALUE starts equal to the key.
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            result.VALUEDB = value
                            result.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property _RELA_USERDATAENIDBER_DESC() As System.String
                    Get
                        ' Neither user data table feeds a view column, so in this file these row
                        ' properties are the typed way to read them from the main row.
                        Return Me._RELA_USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                'Child Row for Child _RELA_LEFTCONTEXT

                Public ReadOnly Property _RELA_LEFTCONTEXT_Row() As _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
                    Get
                        ' Same create-on-read as _RELA_USERDATZUIDBER_Row; the left context row
                        ' exists once any of its properties has been read.
                        Dim t As _RELA_LEFTCONTEXTTable = Me.GetSafeChildTableProperties("_RELA_LEFTCONTEXT")
                        ' The left context row found here is also the row the view's LeftContext
                        ' and the backward case of DirectedRelatedContext read.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If contents.Count <> 0 Then
                            Return DirectCast(contents(0), _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
                        Else
                            Dim result As _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow = DirectCast(t.NewRow(), _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_LEFTCONTEXT() As System.String
                    Get
                        ' Reads VALUEDB, the value the view shows as LeftContext.
                        Return Me._RELA_LEFTCONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim result = Me._RELA_LEFTCONTEXT_Row
                        ' A changed left context also clears VALUE1 and VALUE2, so they never
                        ' outlive the key they came with. An equal context keeps them.
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            result.VALUEDB = value
                            ' Example: changing the left context from "C1" to "C2" leaves VALUEDB
                            ' "C2", VALUE "C2", and VALUE1 and VALUE2 set to Nothing.
                            result.VALUE = value
                            result.VALUE1 = Nothing
                            result.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                Public ReadOnly Property _RELA_LEFTCONTEXT_DESC() As System.String
                    Get
                        ' Reads VALUE. For the context tables, no view column binds this VALUE, so
                        ' this property is how the description is read back from the main row.
                        Return Me._RELA_LEFTCONTEXT_Row.VALUE
                    End Get
                End Property

                'Child Row for Child _RELA_LEFTPKEY

                Public ReadOnly Property _RELA_LEFTPKEY_Row() As _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
                    Get
                        ' Same create-on-read as _RELA_USERDATZUIDBER_Row, for the left key and
                        ' description.
                        Dim t As _RELA_LEFTPKEYTable = Me.GetSafeChildTableProperties("_RELA_LEFTPKEY")
                        ' The left pkey child feeds LeftDescription, LeftPkey and the backward
                        ' case of DirectedRelatedDescription, DirectedRelatedPkey and
                        ' DirectedRelatedId.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If contents.Count <> 0 Then
                            Return DirectCast(contents(0), _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
                        Else
                            Dim result As _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow = DirectCast(t.NewRow(), _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_LEFTPKEY() As System.String
                    Get
                        ' Reads VALUEDB, the value the view shows as LeftPkey.
                        Return Me._RELA_LEFTPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim result = Me._RELA_LEFTPKEY_Row
                        ' This child table has no VALUE1 or VALUE2, so a changed key sets only
                        ' VALUEDB and VALUE.
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            ' Example: setting "P7" over "P3" gives VALUEDB "P7" and VALUE "P7".
                            ' LeftDescription then shows the key until a separate description is
                            ' written into VALUE.
                            result.VALUEDB = value
                            result.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property _RELA_LEFTPKEY_DESC() As System.String
                    Get
                        ' Reads VALUE, the same column the view binds as LeftDescription.
                        Return Me._RELA_LEFTPKEY_Row.VALUE
                    End Get
                End Property

                'Child Row for Child _RELA_RIGHTCONTEXT

                Public ReadOnly Property _RELA_RIGHTCONTEXT_Row() As _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
                    Get
                        ' Same create-on-read as _RELA_USERDATZUIDBER_Row, for the right context.
                        Dim t As _RELA_RIGHTCONTEXTTable = Me.GetSafeChildTableProperties("_RELA_RIGHTCONTEXT")
                        ' The right context child feeds RightContext and the forward case of
                        ' DirectedRelatedContext.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If contents.Count <> 0 Then
                            Return DirectCast(contents(0), _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
                        Else
                            Dim result As _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow = DirectCast(t.NewRow(), _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_RIGHTCONTEXT() As System.String
                    Get
                        ' Reads VALUEDB, the value the view shows as RightContext.
                        Return Me._RELA_RIGHTCONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim result = Me._RELA_RIGHTCONTEXT_Row
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            ' Same as the left context: a changed key clears VALUE1 and VALUE2,
                            ' and an equal key keeps them.
                            result.VALUEDB = value
                            ' Example: changing the right context from "C1" to "C2" leaves VALUEDB
                            ' "C2", VALUE "C2", and VALUE1 and VALUE2 set to Nothing.
                            result.VALUE = value
                            result.VALUE1 = Nothing
                            result.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC() As System.String
                    Get
                        ' Reads VALUE of the right context row. As on the left side, no view
                        ' column binds it.
                        Return Me._RELA_RIGHTCONTEXT_Row.VALUE
                    End Get
                End Property

                'Child Row for Child _RELA_RIGHTPKEY

                Public ReadOnly Property _RELA_RIGHTPKEY_Row() As _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
                    Get
                        ' Same create-on-read as _RELA_USERDATZUIDBER_Row, for the right key and
                        ' description.
                        Dim t As _RELA_RIGHTPKEYTable = Me.GetSafeChildTableProperties("_RELA_RIGHTPKEY")
                        ' The right pkey child feeds RightDescription, RightPkey and the forward
                        ' case of DirectedRelatedDescription, DirectedRelatedPkey and
                        ' DirectedRelatedId.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If contents.Count <> 0 Then
                            Return DirectCast(contents(0), _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
                        Else
                            Dim result As _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow = DirectCast(t.NewRow(), _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_RIGHTPKEY() As System.String
                    Get
                        ' Reads VALUEDB, the value the view shows as RightPkey.
                        Return Me._RELA_RIGHTPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim result = Me._RELA_RIGHTPKEY_Row
                        ' As for the left key, a change sets only VALUEDB and VALUE.
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            ' Example: setting "P9" over "P2" gives VALUEDB "P9" and VALUE "P9",
                            ' so RightDescription and a forward row's DirectedRelatedDescription
                            ' both show "P9".
                            result.VALUEDB = value
                            result.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property _RELA_RIGHTPKEY_DESC() As System.String
                    Get
                        ' Reads VALUE, the same column the view binds as RightDescription.
                        Return Me._RELA_RIGHTPKEY_Row.VALUE
                    End Get
                End Property

                'Child Row for Child _RELA_RELATION

                Public ReadOnly Property _RELA_RELATION_Row() As _RELA_RELATIONTable._RELA_RELATIONRow
                    Get
                        ' Same create-on-read as _RELA_USERDATZUIDBER_Row. Reading the relation
                        ' key or its description therefore creates the relation child row when it
                        ' is missing.
                        Dim t As _RELA_RELATIONTable = Me.GetSafeChildTableProperties("_RELA_RELATION")
                        ' The relation child row is the widest one. Eleven view columns read its
                        ' VALUE to VALUE8, and Relation reads its VALUEDB.
                        Dim contents As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If contents.Count <> 0 Then
                            Return DirectCast(contents(0), _RELA_RELATIONTable._RELA_RELATIONRow)
                        Else
                            Dim result As _RELA_RELATIONTable._RELA_RELATIONRow = DirectCast(t.NewRow(), _RELA_RELATIONTable._RELA_RELATIONRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                Public Property _RELA_RELATION() As System.String
                    Get
                        ' Reads VALUEDB, the same column the view shows as Relation.
                        Return Me._RELA_RELATION_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim result = Me._RELA_RELATION_Row
                        ' A new relation key clears VALUE1 to VALUE8, and the view reads every one
                        ' of them. VALUE1, VALUE3 and VALUE4 feed the backward text and the two
                        ' icons. VALUE2 and VALUE5 to VALUE8 feed RelationBidirectional, Equal,
                        ' Up, Down and Directed. All stay Nothing until filled again for the new
                        ' key. Assigning the same key leaves them as they are.
                        If Not Common.CommonFunctions.Compare.String(result.VALUEDB, value) Then
                            ' Worked case: VALUEDB "A", VALUE "A text" and VALUE1 "A back".
                            ' Assigning "B" leaves VALUEDB "B", VALUE "B" and VALUE1 Nothing. A
                            ' forward row's DirectedRelationText becomes "B" and a backward row's
                            ' becomes Nothing.
                            result.VALUEDB = value
                            result.VALUE = value
                            result.VALUE1 = Nothing
                            result.VALUE2 = Nothing
                            result.VALUE3 = Nothing
                            result.VALUE4 = Nothing
                            result.VALUE5 = Nothing
                            result.VALUE6 = Nothing
                            result.VALUE7 = Nothing
                            result.VALUE8 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the relation child, the same column the view exposes as
                ''' _RELA_RELATION_VALUE and uses as forward DirectedRelationText.
                ''' </summary>
                Public ReadOnly Property _RELA_RELATION_DESC() As System.String
                    Get
                        ' Like every property here, this reads through the lazy getter and creates
                        ' the relation child row when it is missing.
                        Return Me._RELA_RELATION_Row.VALUE
                    End Get
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Left context of one _RELA_RELA row: VALUEDB holds the key, VALUE its description. VALUE1
        ''' and VALUE2 are cleared by the row setter whenever the key changes.
        ''' </summary>
        Public Class _RELA_LEFTCONTEXTTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Read-only column fields, built anew in each constructor and added by AddColumns in
            ''' the order declared here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' IDX is the only Int32 column in this table; all the others store strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' VALUEDB holds the context key that the view shows as LeftContext, and VALUE holds
            ''' the description into which the owner's setter copies the key.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' Among the child tables, only the two context tables and the relation table have
            ''' numbered VALUE columns. The pkey and user data tables stop at VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE2Column As ModelColumn(Of System.String)

            ''' <summary>
            ''' Protected constructor for Clone, without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_LEFTCONTEXT")
                ' Column objects are built per instance here, and the public constructor builds
                ' the same list again for its own instance.
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
                Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' CreateChildTables keeps no reference to the instance, so the parent passed here is
            ''' the only link to it.
            ''' </summary>
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' The name given here is the key under which CreateRelation, the view's
                ' CreateColumns, the owner's lazy getter and the DirectedRelatedContext lookup all
                ' find this table.
                MyBase.New("_RELA_LEFTCONTEXT", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
                Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
                Me.AddColumns()

                ' Unlike _RELA_RELATable, no child tables or relations are created here, so this
                ' table has none of its own.
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy comes from the protected constructor, which passes no parent table to
                ' the base.
                Return Me.InitClone(New _RELA_LEFTCONTEXTTable())
            End Function
            Protected Sub AddColumns()
                ' PKEY, REFPKEY and IDX come first, then the four VALUE columns and VALUEDB, with
                ' VALUE1 and VALUE2 last.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                Me.Columns.Add(Me.VALUE2Column)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Primary key starts as the row identifier; the lazy getter in _RELA_RELARow then
                ' replaces it with a GUID.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed row, so the owner's DirectCast to _RELA_LEFTCONTEXTRow matches
                ' any row made here.
                Return Me.InitRow(New _RELA_LEFTCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_LEFTCONTEXTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file, as opposed to Defined for
                    ' the main table.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_LEFTCONTEXTRow
                Inherits global.ObroFen.Data.ModelRow

                ''' <summary>
                ''' Typed on _RELA_LEFTCONTEXTTable, the container type expected by the casts in
                ''' every property of this row.
                ''' </summary>
                Public Sub New(ByVal table As _RELA_LEFTCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' The owner's lazy getter sets REFPKEY to the owner's PKEY when it creates
                        ' the row, and the owner finds this row only through that value.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Writing VALUEDB directly skips the copy into VALUE and the clearing of
                        ' VALUE1 and VALUE2 that the owner's _RELA_LEFTCONTEXT setter does.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE1 and VALUE2 are reset to Nothing by the owner's setter on every
                        ' change of the context key, so values written here last only until then.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Left key of one _RELA_RELA row: VALUEDB holds the key, VALUE the description that the
        ''' view shows as LeftDescription.
        ''' </summary>
        Public Class _RELA_LEFTPKEYTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column set as the left context table without VALUE1 and VALUE2; the owner's
            ''' setter therefore writes only VALUEDB and VALUE here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' VALUEDB holds the left key, shown as LeftPkey and, for backward rows, as
            ''' DirectedRelatedPkey and DirectedRelatedId.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

            Protected Sub New()
                MyBase.New("_RELA_LEFTPKEY")
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' "_RELA_LEFTPKEY" must match the strings used by the relation, CreateColumns, the
                ' owner's lazy getter and the Directed lookups for the backward case.
                MyBase.New("_RELA_LEFTPKEY", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone starts from the protected constructor, so the copy has no parent table
                ' passed to its base.
                Return Me.InitClone(New _RELA_LEFTPKEYTable())
            End Function
            Protected Sub AddColumns()
                ' Eight columns in declaration order, ending with VALUEDB.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY starts as the row identifier. The owner's lazy getter overwrites it with a
                ' GUID string before adding the row.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed _RELA_LEFTPKEYRow that the owner's cast expects.
                Return Me.InitRow(New _RELA_LEFTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_LEFTPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_LEFTPKEYRow
                Inherits global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _RELA_LEFTPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' REFPKEY links this row to its owner. The owner's lazy getter sets it
                        ' once at creation, from the owner's PKEY.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_LEFTPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_LEFTPKEYTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE is what the view shows as LeftDescription and, for backward rows,
                        ' as DirectedRelatedDescription.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Writing VALUEDB directly does not copy the key into VALUE, unlike the
                        ' owner's _RELA_LEFTPKEY setter.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_LEFTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Relation type of one _RELA_RELA row: VALUEDB holds the key, VALUE the forward text, and
        ''' VALUE1 to VALUE8 the tagged details that the view reads.
        ''' </summary>
        Public Class _RELA_RELATIONTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The relation child table holds the relation key and the eight numbered detail
            ''' columns that the view reads.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' VALUE1 to VALUE8 each receive a ColFunction tag in AddColumns, and the owner's
            ''' _RELA_RELATION setter clears all eight on every key change.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE2Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE3Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE4Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE5Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE6Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE7Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE8Column As ModelColumn(Of System.String)

            Protected Sub New()
                MyBase.New("_RELA_RELATION")
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
                Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
                Me.VALUE3Column = New ModelColumn(Of System.String)("VALUE3")
                Me.VALUE4Column = New ModelColumn(Of System.String)("VALUE4")
                Me.VALUE5Column = New ModelColumn(Of System.String)("VALUE5")
                Me.VALUE6Column = New ModelColumn(Of System.String)("VALUE6")
                Me.VALUE7Column = New ModelColumn(Of System.String)("VALUE7")
                Me.VALUE8Column = New ModelColumn(Of System.String)("VALUE8")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' "_RELA_RELATION" must match the name used by the relation, CreateColumns, the
                ' owner's lazy getter and the icon and text Directed lookups.
                MyBase.New("_RELA_RELATION", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
                Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
                Me.VALUE3Column = New ModelColumn(Of System.String)("VALUE3")
                Me.VALUE4Column = New ModelColumn(Of System.String)("VALUE4")
                Me.VALUE5Column = New ModelColumn(Of System.String)("VALUE5")
                Me.VALUE6Column = New ModelColumn(Of System.String)("VALUE6")
                Me.VALUE7Column = New ModelColumn(Of System.String)("VALUE7")
                Me.VALUE8Column = New ModelColumn(Of System.String)("VALUE8")
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor, whose AddColumns sets the same
                ' tags, so a clone carries the tags as well.
                Return Me.InitClone(New _RELA_RELATIONTable())
            End Function
            Protected Sub AddColumns()
                ' The first eight columns are added without tags; from VALUE1 on, each Add is
                ' followed by the tag for that column.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                ' Each ColFunction tag sits on the column the view reads for the same purpose.
                ' VALUE1 feeds the backward DirectedRelationText, and VALUE2 feeds
                ' RelationBidirectional. VALUE3 and VALUE4 feed the two cases of
                ' DirectedRelationIcon, and VALUE5 to VALUE8 feed Equal, Up, Down and Directed.
                ' Moving a tag without changing CreateColumns in the view separates tag and use.
                ' Of the child tables, only this one carries tags.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
                Me.Columns.Add(Me.VALUE2Column)
                ' BIDI on VALUE2, the string the view reads as RelationBidirectional.
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
                Me.Columns.Add(Me.VALUE3Column)
                ' ICOIDX on VALUE3, the icon source for forward rows.
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
                Me.Columns.Add(Me.VALUE4Column)
                ' ICOREV on VALUE4, the icon source for backward rows.
                Me.VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
                Me.Columns.Add(Me.VALUE5Column)
                ' EQAL on VALUE5, read as Equal. The tag is spelled EQAL, and any lookup by tag
                ' has to use that exact string.
                Me.VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
                Me.Columns.Add(Me.VALUE6Column)
                ' UP on VALUE6, read as Up.
                Me.VALUE6Column.ExtendedProperties("ColFunction") = "UP"
                Me.Columns.Add(Me.VALUE7Column)
                ' DOWN on VALUE7, read as Down.
                Me.VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
                Me.Columns.Add(Me.VALUE8Column)
                ' DIRECT on VALUE8, read as the Boolean Directed column, which BACKWARD does not
                ' switch.
                Me.VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' As in the other tables, PKEY starts as the row identifier, and the owner's lazy
                ' getter then replaces it with a GUID string.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed _RELA_RELATIONRow that the owner's cast expects.
                Return Me.InitRow(New _RELA_RELATIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_RELATIONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_RELATIONRow
                Inherits global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _RELA_RELATIONTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' The owner's lazy getter sets REFPKEY to the owner's PKEY at creation,
                        ' and that is the only link to the owner that this row carries.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_RELATIONTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_RELATIONTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Writing VALUE directly changes a forward row's DirectedRelationText and
                        ' the view's _RELA_RELATION_VALUE without touching VALUEDB.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Writing VALUEDB directly skips the VALUE copy and the clearing of VALUE1
                        ' to VALUE8 done by the owner's _RELA_RELATION setter.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE1 is a backward row's DirectedRelationText, and it is cleared
                        ' whenever the relation key changes through the owner.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE2Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' Stored as a string. The view reads it as the Boolean
                        ' RelationBidirectional through StringBooleanConverter.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE3Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE3 is a forward row's DirectedRelationIcon.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE4Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE4 is a backward row's DirectedRelationIcon.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE5Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE5 to VALUE8 are stored as strings, and the view converts each one
                        ' to a Boolean: Equal, Up, Down and Directed.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE6Column)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE7Column)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE8Column)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELATIONTable).VALUE8Column, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Right counterpart of _RELA_LEFTCONTEXTTable, with the same clearing of VALUE1 and VALUE2
        ''' on a key change.
        ''' </summary>
        Public Class _RELA_RIGHTCONTEXTTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column set as the left context table. The owner's _RELA_RIGHTCONTEXT setter
            ''' writes VALUEDB and VALUE and clears VALUE1 and VALUE2 on a key change.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' VALUEDB holds the right context key, shown as RightContext and as a forward row's
            ''' DirectedRelatedContext.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUE1Column As ModelColumn(Of System.String)
            Public ReadOnly VALUE2Column As ModelColumn(Of System.String)

            Protected Sub New()
                MyBase.New("_RELA_RIGHTCONTEXT")
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
                Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' "_RELA_RIGHTCONTEXT" must match the name used by the relation, CreateColumns,
                ' the owner's lazy getter and the forward case of DirectedRelatedContext.
                MyBase.New("_RELA_RIGHTCONTEXT", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
                Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' As for the other tables, the clone comes from the protected constructor without
                ' a parent table.
                Return Me.InitClone(New _RELA_RIGHTCONTEXTTable())
            End Function
            Protected Sub AddColumns()
                ' Same order as the left context table: keys and IDX first, VALUE1 and VALUE2
                ' last.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                Me.Columns.Add(Me.VALUE2Column)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY starts as the row identifier, and the owner's lazy getter replaces it with
                ' a GUID string.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed row the owner casts to.
                Return Me.InitRow(New _RELA_RIGHTCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_RIGHTCONTEXTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_RIGHTCONTEXTRow
                Inherits global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _RELA_RIGHTCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Set by the owner's lazy getter to the owner's PKEY when the row is
                        ' created; the owner finds this row through that value.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' A direct write here sets only VALUEDB; VALUE, VALUE1 and VALUE2 keep
                        ' their contents.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        ' Cleared by the owner's setter on every change of the right context key.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Right counterpart of _RELA_LEFTPKEYTable.
        ''' </summary>
        Public Class _RELA_RIGHTPKEYTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column set as the left pkey table, with no numbered VALUE columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            ''' <summary>
            ''' VALUEDB holds the right key, shown as RightPkey and, for forward rows, as
            ''' DirectedRelatedPkey and DirectedRelatedId.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

            Protected Sub New()
                MyBase.New("_RELA_RIGHTPKEY")
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' "_RELA_RIGHTPKEY" must match the name used by the relation, CreateColumns, the
                ' owner's lazy getter and the forward case of three Directed columns.
                MyBase.New("_RELA_RIGHTPKEY", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor.
                Return Me.InitClone(New _RELA_RIGHTPKEYTable())
            End Function
            Protected Sub AddColumns()
                ' Eight columns in the same order as the left pkey table.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY starts as the row identifier until the owner's lazy getter writes a GUID
                ' string.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed row the owner casts to.
                Return Me.InitRow(New _RELA_RIGHTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_RIGHTPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_RIGHTPKEYRow
                Inherits global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _RELA_RIGHTPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Holds the owner's PKEY, written by the owner's lazy getter at creation.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' VALUE is what the view shows as RightDescription and, for forward rows,
                        ' as DirectedRelatedDescription.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' A direct write sets VALUEDB without copying the key into VALUE, unlike
                        ' the owner's _RELA_RIGHTPKEY setter.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RIGHTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Besides the VALUE columns this table has ID columns, but its row setter in _RELA_RELARow
        ''' writes only VALUEDB and VALUE.
        ''' </summary>
        Public Class _RELA_USERDATZUIDBERTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Besides the VALUE group, this user data table has a parallel ID group with the same
            ''' suffixes: ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly IDColumn As ModelColumn(Of System.String)
            Public ReadOnly IDFICColumn As ModelColumn(Of System.String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of System.String)
            Public ReadOnly IDDBColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

            Protected Sub New()
                MyBase.New("_RELA_USERDATZUIDBER")
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.IDColumn = New ModelColumn(Of System.String)("ID")
                Me.IDFICColumn = New ModelColumn(Of System.String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of System.String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of System.String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' "_RELA_USERDATZUIDBER" must match the name used by the relation in
                ' _RELA_RELATable and by the owner's lazy getter. No view column reads this table.
                MyBase.New("_RELA_USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.IDColumn = New ModelColumn(Of System.String)("ID")
                Me.IDFICColumn = New ModelColumn(Of System.String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of System.String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of System.String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor.
                Return Me.InitClone(New _RELA_USERDATZUIDBERTable())
            End Function
            Protected Sub AddColumns()
                ' Thirteen columns: the keys and IDX, then the five ID columns, then the five
                ' VALUE columns.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY starts as the row identifier until the owner's lazy getter writes a GUID
                ' string.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed row the owner casts to.
                Return Me.InitRow(New _RELA_USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_USERDATZUIDBERRow
                Inherits global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _RELA_USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Holds the owner's PKEY, written by the owner's lazy getter at creation.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' IDDB sits in the ID group at the place VALUEDB holds in the VALUE group.
                        ' The owner's setter writes only the VALUE group.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' The owner's _RELA_USERDATZUIDBER property reads and writes this column,
                        ' copying the same value into VALUE on a change.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Same shape and setter rule as _RELA_USERDATZUIDBERTable.
        ''' </summary>
        Public Class _RELA_USERDATAENIDBERTable
            Inherits global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same thirteen columns as _RELA_USERDATZUIDBERTable, in the same order.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
            Public ReadOnly IDColumn As ModelColumn(Of System.String)
            Public ReadOnly IDFICColumn As ModelColumn(Of System.String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of System.String)
            Public ReadOnly IDDBColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

            Protected Sub New()
                MyBase.New("_RELA_USERDATAENIDBER")
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.IDColumn = New ModelColumn(Of System.String)("ID")
                Me.IDFICColumn = New ModelColumn(Of System.String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of System.String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of System.String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub
            Public Sub New(ByVal parentTable As _RELA_RELATable)
                ' "_RELA_USERDATAENIDBER" must match the name used by the relation in
                ' _RELA_RELATable and by the owner's lazy getter. No view column reads this table
                ' either.
                MyBase.New("_RELA_USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                Me.IDColumn = New ModelColumn(Of System.String)("ID")
                Me.IDFICColumn = New ModelColumn(Of System.String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of System.String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of System.String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor.
                Return Me.InitClone(New _RELA_USERDATAENIDBERTable())
            End Function
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY starts as the row identifier until the owner's lazy getter writes a GUID
                ' string.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed row the owner casts to.
                Return Me.InitRow(New _RELA_USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Improvised, like every child table in this file.
                    Return enumTableKind.Improvised
                End Get
            End Property

            Public Class _RELA_USERDATAENIDBERRow
                Inherits global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _RELA_USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Holds the owner's PKEY, written by the owner's lazy getter at creation.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' The owner's _RELA_USERDATAENIDBER property reads and writes this column
                        ' and copies the same value into VALUE on a change.
                        Me.Set(Of System.String)(DirectCast(Me._container, _RELA_USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
#End Region

        Partial Public Class _RELA_RELARowView
            Inherits global.ObroFen.Data.ModelRowView
            ''' <summary>
            ''' Reads and writes BEZEICHNUNG of the main row through the view column, the same
            ''' stored value as the row property BEZEICHNUNG.
            ''' </summary>
            <System.ComponentModel.DisplayName("RelationDescription")>
            Public Property RelationDescription() As System.String
                Get
                    ' The container must be a _RELA_RELAView, which NewRow in that view ensures by
                    ' passing Me. A row view belonging to another view throws InvalidCastException
                    ' here.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RelationDescriptionColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RelationDescriptionColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes reach VALUEDB of the left context row directly, so VALUE1 and VALUE2 there
            ''' are kept, unlike with the row property _RELA_LEFTCONTEXT.
            ''' </summary>
            <System.ComponentModel.DisplayName("LeftContext")>
            Public Property LeftContext() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).LeftContextColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).LeftContextColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes change VALUE of the left pkey row, which a backward row also shows as
            ''' DirectedRelatedDescription.
            ''' </summary>
            <System.ComponentModel.DisplayName("LeftDescription")>
            Public Property LeftDescription() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).LeftDescriptionColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).LeftDescriptionColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes reach VALUEDB of the left pkey row only; LeftDescription keeps its old text
            ''' until VALUE is written separately.
            ''' </summary>
            <System.ComponentModel.DisplayName("LeftPkey")>
            Public Property LeftPkey() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).LeftPkeyColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).LeftPkeyColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name is _RELA_RELATION_DESC, the name of the row property that reads the
            ''' same VALUE column, not the property's own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("_RELA_RELATION_DESC")>
            Public Property _RELA_RELATION_VALUE() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' An empty DisplayName, as here and on Equal, Up, Down and Directed, gives
            ''' TypeDescriptor-based consumers an empty display name for the property.
            ''' </summary>
            <System.ComponentModel.DisplayName("")>
            Public Property _RELA_RELATION_VALUE1() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUE1Column)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean form of the string VALUE2. After a relation key change the stored string is
            ''' Nothing, and this reads that through StringBooleanConverter.
            ''' </summary>
            <System.ComponentModel.DisplayName("RelationBidirectional")>
            Public Property RelationBidirectional() As System.Boolean
                Get
                    Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).RelationBidirectionalColumn)
                End Get
                Set(ByVal value As System.Boolean)
                    Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).RelationBidirectionalColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Raw VALUE3, which a forward row also shows as DirectedRelationIcon.
            ''' </summary>
            <System.ComponentModel.DisplayName("_RELA_RELATION_VALUE3")>
            Public Property _RELA_RELATION_VALUE3() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUE3Column)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUE3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Raw VALUE4, which a backward row also shows as DirectedRelationIcon.
            ''' </summary>
            <System.ComponentModel.DisplayName("_RELA_RELATION_VALUE4")>
            Public Property _RELA_RELATION_VALUE4() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUE4Column)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView)._RELA_RELATION_VALUE4Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean form of VALUE5, read through the view's EqualColumn. The brackets are needed
            ''' because Equal would otherwise clash with a member that Object already declares.
            ''' </summary>
            <System.ComponentModel.DisplayName("")>
            Public Property [Equal]() As System.Boolean
                Get
                    Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).EqualColumn)
                End Get
                Set(ByVal value As System.Boolean)
                    Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).EqualColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean form of VALUE6, read through the view's UpColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("")>
            Public Property Up() As System.Boolean
                Get
                    Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).UpColumn)
                End Get
                Set(ByVal value As System.Boolean)
                    Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).UpColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean form of VALUE7, read through the view's DownColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("")>
            Public Property Down() As System.Boolean
                Get
                    Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).DownColumn)
                End Get
                Set(ByVal value As System.Boolean)
                    Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).DownColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes reach VALUEDB of the relation child row only. VALUE and VALUE1 to VALUE8 keep
            ''' their contents, so the directed text and icons still belong to the previous key.
            ''' </summary>
            <System.ComponentModel.DisplayName("Relation")>
            Public Property Relation() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RelationColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RelationColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes reach VALUEDB of the right context row, which a forward row also shows as
            ''' DirectedRelatedContext.
            ''' </summary>
            <System.ComponentModel.DisplayName("RightContext")>
            Public Property RightContext() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RightContextColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RightContextColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes change VALUE of the right pkey row, which a forward row also shows as
            ''' DirectedRelatedDescription.
            ''' </summary>
            <System.ComponentModel.DisplayName("RightDescription")>
            Public Property RightDescription() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RightDescriptionColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RightDescriptionColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes reach VALUEDB of the right pkey row, which a forward row also shows as
            ''' DirectedRelatedPkey and DirectedRelatedId.
            ''' </summary>
            <System.ComponentModel.DisplayName("RightPkey")>
            Public Property RightPkey() As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RightPkeyColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, _RELA_RELAView).RightPkeyColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The stored switch for every Object-typed Directed property. Example: changing it
            ''' from False to True moves DirectedRelatedContext from the right context key to the
            ''' left one.
            ''' </summary>
            <System.ComponentModel.DisplayName("Backward")>
            Public Property Backward() As System.Boolean
                Get
                    Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).BackwardColumn)
                End Get
                Set(ByVal value As System.Boolean)
                    Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).BackwardColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Typed Object because the value comes from whichever side BACKWARD selects in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelatedContext")>
            Public Property DirectedRelatedContext() As System.Object
                Get
                    Return Me.Get(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedContextColumn)
                End Get
                Set(ByVal value As System.Object)
                    Me.Set(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedContextColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the right pkey row when Backward is False and VALUE of the left
            ''' pkey row when it is True.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelatedDescription")>
            Public Property DirectedRelatedDescription() As System.Object
                Get
                    Return Me.Get(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedDescriptionColumn)
                End Get
                Set(ByVal value As System.Object)
                    Me.Set(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedDescriptionColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUEDB of the right pkey row when Backward is False and VALUEDB of the left
            ''' pkey row when it is True.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelatedPkey")>
            Public Property DirectedRelatedPkey() As System.Object
                Get
                    Return Me.Get(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedPkeyColumn)
                End Get
                Set(ByVal value As System.Object)
                    Me.Set(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedPkeyColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns raw VALUE3 when Backward is False and raw VALUE4 when it is True. Both are
            ''' cleared when the relation key changes through the row property.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelationIcon")>
            Public Property DirectedRelationIcon() As System.Object
                Get
                    Return Me.Get(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationIconColumn)
                End Get
                Set(ByVal value As System.Object)
                    Me.Set(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationIconColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE when Backward is False and VALUE1 when it is True, both taken from the
            ''' relation child row.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelationText")>
            Public Property DirectedRelationText() As System.Object
                Get
                    Return Me.Get(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationTextColumn)
                End Get
                Set(ByVal value As System.Object)
                    Me.Set(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationTextColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean form of VALUE8, unaffected by Backward. The brackets only escape the name;
            ''' the property behaves like Equal, Up and Down.
            ''' </summary>
            <System.ComponentModel.DisplayName("")>
            Public Property [Directed]() As System.Boolean
                Get
                    Return Me.Get(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).DirectedColumn)
                End Get
                Set(ByVal value As System.Boolean)
                    Me.Set(Of System.Boolean)(DirectCast(Me._container, _RELA_RELAView).DirectedColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads the same source as DirectedRelatedPkey.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelatedId")>
            Public Property DirectedRelatedId() As System.Object
                Get
                    ' Returns the right pkey VALUEDB for a forward row and the left pkey VALUEDB
                    ' for a backward row, the same values as DirectedRelatedPkey.
                    Return Me.Get(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedIdColumn)
                End Get
                Set(ByVal value As System.Object)
                    Me.Set(Of System.Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedIdColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
