Option Strict Off
Option Explicit On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS
    Partial Public Class _RELA_RELAView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' This is a view over relation rows between address records. It flattens the _RELA_RELA
        ''' row and its single-valued child tables into one row: left and right keys, contexts and
        ''' descriptions, the relation type with its flags and icons, and the Directed* values. The
        ''' Directed* values pick one side depending on BACKWARD.
        ''' </summary>
        Protected _RelationColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The six Object-typed fields here and below hold the columns whose source is chosen per
        ''' row from BACKWARD. Object fits because either of two child columns may supply the value.
        ''' Every column field in this class stays Nothing until CreateColumns assigns it, and the
        ''' matching public property simply returns whatever the field holds at that moment.
        ''' </summary>
        Protected _DirectedRelatedContextColumn As Generic.ModelColumn(Of Object, String)
        Protected _DirectedRelatedPkeyColumn As Generic.ModelColumn(Of Object, String)
        Protected _DirectedRelatedIdColumn As Generic.ModelColumn(Of Object, String)
        Protected _DirectedRelationTextColumn As Generic.ModelColumn(Of Object, String)
        Protected _DirectedRelatedDescriptionColumn As Generic.ModelColumn(Of Object, String)
        ''' <summary>
        ''' _BackwardColumn is built on the same BACKWARDColumn as the six switched columns but has
        ''' no converter, so it carries the raw text typed String rather than a value chosen from a
        ''' child table.
        ''' </summary>
        Protected _BackwardColumn As Generic.ModelColumn(Of String, String)
        Protected _DirectedRelationIconColumn As Generic.ModelColumn(Of Object, String)
        ''' <summary>
        ''' The key, description and context fields from here on map one child column each and do
        ''' not look at BACKWARD. On a row that takes the unkeyed branch, LeftPkey and
        ''' DirectedRelatedPkey read the same VALUEDB of _RELA_LEFTPKEY and so show the same text.
        ''' </summary>
        Protected _LeftPkeyColumn As Generic.ModelColumn(Of String, String)
        Protected _RightPkeyColumn As Generic.ModelColumn(Of String, String)
        Protected _LeftDescriptionColumn As Generic.ModelColumn(Of String, String)
        Protected _RightDescriptionColumn As Generic.ModelColumn(Of String, String)
        Protected _RightContextColumn As Generic.ModelColumn(Of String, String)
        Protected _LeftContextColumn As Generic.ModelColumn(Of String, String)
        Protected _RelationDescriptionColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The five Boolean fields are typed (Boolean, String). The stored source is String text in
        ''' a VALUEn column of the relation child table, and StringBooleanConverter turns it into
        ''' the Boolean that the row view returns.
        ''' </summary>
        Protected _EqualColumn As Generic.ModelColumn(Of Boolean, String)
        Protected _RelationBidirectionalColumn As Generic.ModelColumn(Of Boolean, String)
        Protected _UpColumn As Generic.ModelColumn(Of Boolean, String)
        Protected _DownColumn As Generic.ModelColumn(Of Boolean, String)
        Protected _DirectedColumn As Generic.ModelColumn(Of Boolean, String)

        ''' <summary>
        ''' This constructor builds a view over the whole _RELA_RELA table with no parent row.
        ''' CreateView uses it when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As _RELA_RELATable)
            ' All five view constructors pass the literal "_RELA_RELA". It is the same name
            ' _RELA_RELATable gives its base constructor and the key CreateColumns uses to fetch
            ' that table from _tables, so renaming the table means changing each of these literals
            ' together.
            MyBase.New("_RELA_RELA", mt)
        End Sub

        ''' <summary>
        ''' The next four constructors bind the view to one parent row through a relation. The
        ''' parent can be an address row, seen either as a row view or as a table row, or another
        ''' _RELA_RELA row in either form.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            ' The relation argument goes to the base constructor unchanged, with no check here.
            ' CreateView on _RELA_RELATable chooses this overload when the parent object is an
            ' ADRSRowView, and passes on the parentRelation it was given.
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload accepts the same address parent in its table-row form, ADRSTable.ADRSRow.
        ''' The four parent overloads differ only in the declared type of parentRow, and CreateView
        ''' tests for them in the order they appear here.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' With this overload and the next, a _RELA_RELA row can itself be the parent of a
        ''' _RELA_RELAView, so these views can sit under rows of their own table. This one takes the
        ''' row as a row view, and the next takes the underlying table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Here parentRow is the table-level _RELA_RELARow, the type CreateView checks in its last
        ''' typed branch before it falls back to the base class.
        ''' </summary>
        Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateColumns builds twenty view columns of four shapes: eight plain mappings with no
        ''' converter, six switched columns that feed BACKWARD through a SelectCaseConverter holding
        ''' two candidate child columns, five Boolean flags read through StringBooleanConverter, and
        ''' the plain Backward column. Each column object is stored in its field before it is added,
        ''' so the public column properties and Columns refer to the same objects.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' These lookups go by table name. Each key must match the name that the corresponding
            ' child table gives its base constructor, or the table for this view's own name. The
            ' two user-data tables are not fetched because no view column reads from them.
            Dim _RELA_RELATION As _RELA_RELATIONTable = CType(_tables("_RELA_RELATION"), _RELA_RELATIONTable)
            ' This local supplies two kinds of source. BACKWARDColumn is used by Backward and by
            ' all six switched columns, and BEZEICHNUNGColumn is used by RelationDescription. PKEY
            ' and REFPKEY of the main table get no view column.
            Dim _RELA_RELA As _RELA_RELATable = CType(_tables("_RELA_RELA"), _RELA_RELATable)
            ' The key and context tables are fetched as typed locals for the plain mappings
            ' further down. The switched columns name the same tables again, through strings
            ' passed to Table.Column.
            Dim _RELA_LEFTPKEY As _RELA_LEFTPKEYTable = CType(_tables("_RELA_LEFTPKEY"), _RELA_LEFTPKEYTable)
            Dim _RELA_RIGHTPKEY As _RELA_RIGHTPKEYTable = CType(_tables("_RELA_RIGHTPKEY"), _RELA_RIGHTPKEYTable)
            Dim _RELA_RIGHTCONTEXT As _RELA_RIGHTCONTEXTTable = CType(_tables("_RELA_RIGHTCONTEXT"), _RELA_RIGHTCONTEXTTable)
            Dim _RELA_LEFTCONTEXT As _RELA_LEFTCONTEXTTable = CType(_tables("_RELA_LEFTCONTEXT"), _RELA_LEFTCONTEXTTable)
            ' The order of the Columns.Add calls below fixes the order of the columns in the
            ' view's Columns collection.
            _RelationColumn = New Generic.ModelColumn(Of String, String)("Relation", _RELA_RELATION.VALUEDBColumn, Nothing, Nothing)
            ' Relation maps VALUEDB of the relation child table with no converter. It therefore
            ' shows the stored relation value, not the VALUE text that DirectedRelationText offers
            ' on its "False" branch.
            Columns.Add(_RelationColumn)
            ' DirectedRelatedContext switches on the text in BACKWARD. RIGHTCONTEXT's VALUEDB is
            ' paired with the key "False", and LEFTCONTEXT's VALUEDB is passed as the unkeyed
            ' first choice. A row whose BACKWARD reads "False" therefore shows the right side's
            ' context, and any other BACKWARD text shows the left side's. The key is a literal
            ' string, so the stored text must match it for the right side to be picked.
            _DirectedRelatedContextColumn = New Generic.ModelColumn(Of Object, String)("DirectedRelatedContext", _RELA_RELA.BACKWARDColumn, New ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTCONTEXT", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTCONTEXT", "VALUEDB"), "False")), False)
            ' Each switched column finds its two candidates by table and column name strings
            ' through Table.Column, not through the typed locals above. The compiler does not
            ' check those names, so a renamed child column has to be renamed in these strings by
            ' hand.
            Columns.Add(_DirectedRelatedContextColumn)
            ' DirectedRelatedPkey follows the same switch as DirectedRelatedContext, using the
            ' VALUEDB key of each side. With BACKWARD "False" it returns RightPkey, and otherwise
            ' LeftPkey. This makes it the key of the record at the far end of the relation as seen
            ' from the current direction.
            _DirectedRelatedPkeyColumn = New Generic.ModelColumn(Of Object, String)("DirectedRelatedPkey", _RELA_RELA.BACKWARDColumn, New ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")), False)
            ' The first constructor argument, here "DirectedRelatedPkey", is the column's name in
            ' the view. The row view property of the same name repeats it in its DisplayName
            ' attribute, so both strings have to be changed together.
            Columns.Add(_DirectedRelatedPkeyColumn)
            ' DirectedRelatedId is built from exactly the same selector, the same two columns and
            ' the same "False" key as DirectedRelatedPkey, so both columns carry the same value
            ' for every row. Edit both definitions together, or they will start to disagree.
            _DirectedRelatedIdColumn = New Generic.ModelColumn(Of Object, String)("DirectedRelatedId", _RELA_RELA.BACKWARDColumn, New ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")), False)
            ' Because it is a separate column object, DirectedRelatedId takes its own place in
            ' Columns right after DirectedRelatedPkey, which gives two entries built from one
            ' source.
            Columns.Add(_DirectedRelatedIdColumn)
            ' The relation text uses the same BACKWARD switch. VALUE is paired with "False", and
            ' VALUE1 (tagged "DESCBW" in the relation table) is the other choice. If the VALUEn
            ' roles are renumbered in _RELA_RELATIONTable.AddColumns, this pairing has to move
            ' with them.
            _DirectedRelationTextColumn = New Generic.ModelColumn(Of Object, String)("DirectedRelationText", _RELA_RELA.BACKWARDColumn, New ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_RELATION", "VALUE1"), New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RELATION", "VALUE"), "False")), False)
            ' Worked example: BACKWARDColumn is declared with the Boolean False as its second
            ' argument, which VB converts to the text "False", the same text as the key here. A
            ' row holding "False" gets VALUE as its directed text and VALUE3 as its icon, together
            ' with the right context and the right key. A row holding "True" gets VALUE1, VALUE4,
            ' the left context and the left key.
            Columns.Add(_DirectedRelationTextColumn)
            ' The directed description reads the VALUE column of each key table, not VALUEDB. It
            ' follows the same side choice as DirectedRelatedPkey, so the description and the key
            ' shown together always come from the same side.
            _DirectedRelatedDescriptionColumn = New Generic.ModelColumn(Of Object, String)("DirectedRelatedDescription", _RELA_RELA.BACKWARDColumn, New ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUE"), New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTPKEY", "VALUE"), "False")), False)
            ' On either branch, DirectedRelatedPkey and DirectedRelatedDescription read VALUEDB
            ' and VALUE of one child row. Since the key setters on _RELA_RELARow also copy the key
            ' into VALUE, both columns show the same text until VALUE is rewritten separately.
            Columns.Add(_DirectedRelatedDescriptionColumn)
            ' Backward exposes the raw BACKWARD text that all five Directed* columns key on.
            ' Changing it on a row flips which side every one of them reads. Unlike the plain
            ' mapped columns, it is given False rather than Nothing as its last argument.
            _BackwardColumn = New Generic.ModelColumn(Of String, String)("Backward", _RELA_RELA.BACKWARDColumn, Nothing, False)
            ' Backward is the only column built on BACKWARDColumn without a converter, so it reads
            ' and writes the text itself. It shares the False last argument with the switched and
            ' flag columns, not the Nothing used by the plain mappings.
            Columns.Add(_BackwardColumn)
            ' The icon switches between VALUE3 (tagged "ICOIDX"), paired with "False", and VALUE4
            ' (tagged "ICOREV") for any other BACKWARD text. These are the same two columns that
            ' the _RELA_RELATION setter clears.
            _DirectedRelationIconColumn = New Generic.ModelColumn(Of Object, String)("DirectedRelationIcon", _RELA_RELA.BACKWARDColumn, New ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_RELATION", "VALUE4"), New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RELATION", "VALUE3"), "False")), False)
            ' The icon pairing follows the text pairing. VALUE and VALUE3 go with the "False" key,
            ' and VALUE1 and VALUE4 go with any other text, so the text and the icon of one row
            ' come from the same branch.
            Columns.Add(_DirectedRelationIconColumn)
            _LeftPkeyColumn = New Generic.ModelColumn(Of String, String)("LeftPkey", _RELA_LEFTPKEY.VALUEDBColumn, Nothing, Nothing)
            ' LeftPkey and RightPkey read VALUEDB of their key tables directly, so a row shows
            ' both ends of the relation in stored order whatever BACKWARD holds.
            Columns.Add(_LeftPkeyColumn)
            _RightPkeyColumn = New Generic.ModelColumn(Of String, String)("RightPkey", _RELA_RIGHTPKEY.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RightPkeyColumn)
            _LeftDescriptionColumn = New Generic.ModelColumn(Of String, String)("LeftDescription", _RELA_LEFTPKEY.VALUEColumn, Nothing, Nothing)
            ' LeftDescription reads VALUE of the same _RELA_LEFTPKEY child row from which LeftPkey
            ' reads VALUEDB. The two can differ once one of them is written apart from the other.
            Columns.Add(_LeftDescriptionColumn)
            _RightDescriptionColumn = New Generic.ModelColumn(Of String, String)("RightDescription", _RELA_RIGHTPKEY.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RightDescriptionColumn)
            ' RightContext is added before LeftContext, the reverse of the left-then-right order
            ' of the keys and descriptions above. Code that reaches columns by position has to
            ' follow this order.
            _RightContextColumn = New Generic.ModelColumn(Of String, String)("RightContext", _RELA_RIGHTCONTEXT.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RightContextColumn)
            ' Both context columns read VALUEDB. No view column reads VALUE, VALUE1 or VALUE2 of
            ' either context table, so the values the context setters clear can be reached only
            ' through the child row classes.
            _LeftContextColumn = New Generic.ModelColumn(Of String, String)("LeftContext", _RELA_LEFTCONTEXT.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LeftContextColumn)
            _RelationDescriptionColumn = New Generic.ModelColumn(Of String, String)("RelationDescription", _RELA_RELA.BEZEICHNUNGColumn, Nothing, Nothing)
            ' RelationDescription is the one plain mapping onto the main table itself. The other
            ' seven plain mappings read child tables that hang off this table's PKEY.
            Columns.Add(_RelationDescriptionColumn)
            ' The five flag columns read text columns of the relation child row through
            ' StringBooleanConverter, with False as their last argument. Equal reads VALUE5,
            ' tagged "EQAL" in the relation table.
            _EqualColumn = New Generic.ModelColumn(Of Boolean, String)("Equal", _RELA_RELATION.VALUE5Column, New ValueConverter.StringBooleanConverter, False)
            ' The flags are added in the order Equal, RelationBidirectional, Up, Down, Directed.
            ' This is not the order of their sources, which are VALUE5, VALUE2, VALUE6, VALUE7 and
            ' VALUE8.
            Columns.Add(_EqualColumn)
            ' RelationBidirectional reads VALUE2, tagged "BIDI". Up, Down and Directed below read
            ' VALUE6 ("UP"), VALUE7 ("DOWN") and VALUE8 ("DIRECT").
            _RelationBidirectionalColumn = New Generic.ModelColumn(Of Boolean, String)("RelationBidirectional", _RELA_RELATION.VALUE2Column, New ValueConverter.StringBooleanConverter, False)
            Columns.Add(_RelationBidirectionalColumn)
            _UpColumn = New Generic.ModelColumn(Of Boolean, String)("Up", _RELA_RELATION.VALUE6Column, New ValueConverter.StringBooleanConverter, False)
            Columns.Add(_UpColumn)
            _DownColumn = New Generic.ModelColumn(Of Boolean, String)("Down", _RELA_RELATION.VALUE7Column, New ValueConverter.StringBooleanConverter, False)
            Columns.Add(_DownColumn)
            _DirectedColumn = New Generic.ModelColumn(Of Boolean, String)("Directed", _RELA_RELATION.VALUE8Column, New ValueConverter.StringBooleanConverter, False)
            ' Directed is the twentieth and last column added, so it sits at the end of Columns.
            Columns.Add(_DirectedColumn)
        End Sub

        ''' <summary>
        ''' The twenty read-only properties from here to NewRow return the column fields one for
        ''' one, with the same generic types. Each property of _RELA_RELARowView reaches its column
        ''' through one of them, so the column a row property uses is whatever CreateColumns stored
        ''' in the field.
        ''' </summary>
        Public ReadOnly Property RelationColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _RelationColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectedRelatedContextColumn is typed (Object, String), so the row view's
        ''' DirectedRelatedContext hands its value out as Object.
        ''' </summary>
        Public ReadOnly Property DirectedRelatedContextColumn() As Generic.ModelColumn(Of Object, String)
            Get
                Return _DirectedRelatedContextColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelatedPkeyColumn() As Generic.ModelColumn(Of Object, String)
            Get
                Return _DirectedRelatedPkeyColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectedRelatedIdColumn and DirectedRelatedPkeyColumn return two different column
        ''' objects even though both read the same sources. Code that compares columns by reference
        ''' treats them as separate.
        ''' </summary>
        Public ReadOnly Property DirectedRelatedIdColumn() As Generic.ModelColumn(Of Object, String)
            Get
                Return _DirectedRelatedIdColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelationTextColumn() As Generic.ModelColumn(Of Object, String)
            Get
                Return _DirectedRelationTextColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelatedDescriptionColumn() As Generic.ModelColumn(Of Object, String)
            Get
                Return _DirectedRelatedDescriptionColumn
            End Get
        End Property

        ''' <summary>
        ''' BackwardColumn is the column to write when a row's direction is to be flipped through
        ''' the view. The switched columns keep the two candidates they were built with and change
        ''' only which one they read.
        ''' </summary>
        Public ReadOnly Property BackwardColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _BackwardColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelationIconColumn() As Generic.ModelColumn(Of Object, String)
            Get
                Return _DirectedRelationIconColumn
            End Get
        End Property

        Public ReadOnly Property LeftPkeyColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _LeftPkeyColumn
            End Get
        End Property

        Public ReadOnly Property RightPkeyColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _RightPkeyColumn
            End Get
        End Property

        Public ReadOnly Property LeftDescriptionColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _LeftDescriptionColumn
            End Get
        End Property

        Public ReadOnly Property RightDescriptionColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _RightDescriptionColumn
            End Get
        End Property

        Public ReadOnly Property RightContextColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _RightContextColumn
            End Get
        End Property

        Public ReadOnly Property LeftContextColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _LeftContextColumn
            End Get
        End Property

        ''' <summary>
        ''' RelationDescriptionColumn is built on BEZEICHNUNGColumn of _RELA_RELATable, the only
        ''' main-table column besides BACKWARD that the view exposes.
        ''' </summary>
        Public ReadOnly Property RelationDescriptionColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _RelationDescriptionColumn
            End Get
        End Property

        ''' <summary>
        ''' EqualColumn and the four Boolean column properties after it return columns whose values
        ''' come from VALUEn text of the relation child table through StringBooleanConverter.
        ''' </summary>
        Public ReadOnly Property EqualColumn() As Generic.ModelColumn(Of Boolean, String)
            Get
                Return _EqualColumn
            End Get
        End Property

        Public ReadOnly Property RelationBidirectionalColumn() As Generic.ModelColumn(Of Boolean, String)
            Get
                Return _RelationBidirectionalColumn
            End Get
        End Property

        Public ReadOnly Property UpColumn() As Generic.ModelColumn(Of Boolean, String)
            Get
                Return _UpColumn
            End Get
        End Property

        Public ReadOnly Property DownColumn() As Generic.ModelColumn(Of Boolean, String)
            Get
                Return _DownColumn
            End Get
        End Property

        Public ReadOnly Property DirectedColumn() As Generic.ModelColumn(Of Boolean, String)
            Get
                Return _DirectedColumn
            End Get
        End Property

        ''' <summary>
        ''' Me is passed as the first argument. Each property of _RELA_RELARowView casts its
        ''' _container to _RELA_RELAView to find its column field.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row is cast to _RELA_RELARow, so this view can only wrap rows of
            ' _RELA_RELATable. Any other row type throws InvalidCastException here.
            Return New _RELA_RELARowView(Me, CType(innerRow, _RELA_RELATable._RELA_RELARow))
        End Function

        ''' <summary>
        ''' RowType names _RELA_RELARowView, the class NewRow constructs, so the type reported and
        ''' the rows produced agree. Changing one requires changing the other.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(_RELA_RELARowView)
            End Get
        End Property

        Partial Public Class _RELA_RELATable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This is the table behind the view. It has its own key, a description, the direction
            ''' flag BACKWARD and REFPKEY, and each single-valued attribute lives in a child table
            ''' linked from PKEY to that child's REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' BEZEICHNUNG is the main row's own text column and the source of the view's
            ''' RelationDescription.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            ''' <summary>
            ''' BACKWARD is declared as a String column, and the Boolean literal False only compiles
            ''' as its default because Option Strict is Off. The Directed* columns compare this
            ''' column's text with the string "False".
            ''' </summary>
            Public ReadOnly BACKWARDColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("BACKWARD", False)
            ''' <summary>
            ''' REFPKEY of the main row takes no part in the child lookups, which match a child's
            ''' REFPKEY against this row's PKEY. No view column exposes it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)


            ''' <summary>
            ''' This constructor is used by Clone. It adds the four columns but creates no child
            ''' tables and no relations, so a clone carries only what InitClone copies over in the
            ''' base class.
            ''' </summary>
            Protected Sub New()
                ' The name passed here must equal the one the public constructor uses, because
                ' Clone builds its copy through this constructor.
                MyBase.New("_RELA_RELA")
                ' In both constructors AddColumns runs before InitClass, so InitClass finds the
                ' four columns already in Columns.
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                ' The parent ADRSTable goes to the base constructor. Of the two constructors, only
                ' this one creates child tables and relations.
                MyBase.New("_RELA_RELA", parentTable)
                ' AddColumns has to come before the relations, because each CreateRelation call
                ' fetches this table's PKEY by name through Columns.Column.
                AddColumns()
                ' The child tables must exist before the relations are built. Each CreateRelation
                ' call looks up its child column by table name through Column("_RELA_...",
                ' "REFPKEY"), and those tables are created only by CreateChildTables.
                CreateChildTables()
                ' Each of the seven relations runs from this table's PKEY to the REFPKEY of one
                ' child table. The first argument of Column must match the name that child passes
                ' to its own base constructor, such as "_RELA_USERDATZUIDBER".
                CreateRelation("RELA_USERDATZUIDBER", Columns.Column("PKEY"), Column("_RELA_USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("RELA_USERDATAENIDBER", Columns.Column("PKEY"), Column("_RELA_USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("RELA_LEFTCONTEXT", Columns.Column("PKEY"), Column("_RELA_LEFTCONTEXT", "REFPKEY"), True)
                CreateRelation("RELA_LEFTPKEY", Columns.Column("PKEY"), Column("_RELA_LEFTPKEY", "REFPKEY"), True)
                CreateRelation("RELA_RIGHTCONTEXT", Columns.Column("PKEY"), Column("_RELA_RIGHTCONTEXT", "REFPKEY"), True)
                CreateRelation("RELA_RIGHTPKEY", Columns.Column("PKEY"), Column("_RELA_RIGHTPKEY", "REFPKEY"), True)
                CreateRelation("RELA_RELATION", Columns.Column("PKEY"), Column("_RELA_RELATION", "REFPKEY"), True)
                ' InitClass comes last here, after the columns, the seven child tables and the
                ' seven relations all exist.
                InitClass()
            End Sub


            ''' <summary>
            ''' Clone creates an empty table through the protected constructor and hands it to
            ''' InitClone, then returns it typed as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parameterless constructor, not the one taking an
                ' ADRSTable, so the child tables and relations of the public constructor are not
                ' rebuilt here.
                Return MyBase.InitClone(New _RELA_RELATable)
            End Function


            ''' <summary>
            ''' AddColumns adds the four column fields in the order PKEY, BEZEICHNUNG, BACKWARD,
            ''' REFPKEY. Both constructors call it, so a new column field added here also appears in
            ''' clones.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(BACKWARDColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' CreateChildTables builds the seven child tables in the same order as the relations
            ''' that follow: the two user-data tables, left context, left key, right context, right
            ''' key, then the relation table. Because it is Overridable, a derived class that
            ''' replaces it still has to create every table that the CreateRelation calls name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The locals are never read again. The child tables are reached later only by
                ' name, so passing Me to each child's constructor is what ties them to this table.
                Dim _RELA_USERDATZUIDBER As New _RELA_USERDATZUIDBERTable(Me)
                Dim _RELA_USERDATAENIDBER As New _RELA_USERDATAENIDBERTable(Me)
                Dim _RELA_LEFTCONTEXT As New _RELA_LEFTCONTEXTTable(Me)
                Dim _RELA_LEFTPKEY As New _RELA_LEFTPKEYTable(Me)
                Dim _RELA_RIGHTCONTEXT As New _RELA_RIGHTCONTEXTTable(Me)
                Dim _RELA_RIGHTPKEY As New _RELA_RIGHTPKEYTable(Me)
                Dim _RELA_RELATION As New _RELA_RELATIONTable(Me)
            End Sub

            ''' <summary>
            ''' The branch is chosen by the runtime type of parentRow. A missing parent gives a view
            ''' over the whole table, and a row of any type not listed falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A Nothing parent yields a view over the whole table through the single-argument
                ' constructor, and parentRelation is ignored in that case.
                If parentRow Is Nothing Then
                    Return New _RELA_RELAView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    ' Each branch casts parentRow to exactly the type its TypeOf test has just
                    ' confirmed, and passes parentRelation to the view unchanged.
                    Return New _RELA_RELAView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New _RELA_RELAView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then
                    Return New _RELA_RELAView(CType(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
                ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then
                    Return New _RELA_RELAView(CType(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
                Else
                    ' Parent types not listed above go to the base CreateView with both arguments,
                    ' so this override only adds cases to the base behaviour.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' InitRow writes through PrimaryKeyColumn from the base class. In this table,
            ''' PKEYColumn is the only column declared with IsPKey = True.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every row made through NewRow gets the RowIdentifier as its primary key before
                ' it is returned.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' NewRow hands a fresh _RELA_RELARow bound to this table to InitRow and returns it.
            ''' Neither method calls AddRow, so the caller decides when the row joins a table, as
            ''' the child getters do with table.AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_RELARow(Me))
            End Function

            ''' <summary>
            ''' RowType must name the same class that NewRow builds, _RELA_RELARow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_RELA_RELARow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' This table reports itself as a view, while its child tables report legacy.
                    Return PatConstants.enumTableKind.view
                End Get
            End Property


            Partial Public Class _RELA_RELARow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row of _RELA_RELA. Besides its own four columns, it exposes each child
                ''' attribute through three members: a _Row getter that finds or creates the linked
                ''' child row, a value property over VALUEDB, and a _DESC getter over VALUE.
                ''' </summary>
                Public Sub New(ByVal table As _RELA_RELATable)
                    ' Every property below casts _container to _RELA_RELATable to reach its column
                    ' field. This row class therefore works only inside that table class, and any
                    ' other container throws InvalidCastException on first access.
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the value each child getter looks up in the REFPKEY index of its child
                ''' table, so it decides which child rows this row sees. Rows from NewRow start with
                ''' their RowIdentifier here.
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
                ''' Writing BACKWARD here changes which branch all six switched view columns take
                ''' for this row, for example "False" for the keyed branch and "True" for the other.
                ''' </summary>
                Public Property BACKWARD() As String
                    Get
                        Return [Get](CType(_container, _RELA_RELATable).BACKWARDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, _RELA_RELATable).BACKWARDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The main row's REFPKEY is only stored and read here. The child getters below key
                ''' on PKEY, never on REFPKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, _RELA_RELATable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, _RELA_RELATable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' _RELA_USERDATZUIDBER_Row returns the one child row of _RELA_USERDATZUIDBER
                ''' linked to this row, creating and adding one when none exists. The six getters
                ''' after it repeat the same steps for their own tables and row types.
                ''' </summary>
                Public ReadOnly Property _RELA_USERDATZUIDBER_Row() As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
                    Get
                        ' The child table is fetched by its name string, which must be the name
                        ' the child passes to its base constructor. The CType then requires that
                        ' table to be of the typed class, or it throws InvalidCastException.
                        Dim table As _RELA_RELAView._RELA_USERDATZUIDBERTable = CType(GetSafeChildTableProperties("_RELA_USERDATZUIDBER"), _RELA_RELAView._RELA_USERDATZUIDBERTable)
                        ' row is declared as Data.ModelRow. The later assignments to .PKEY and
                        ' .REFPKEY compile under Option Strict Off even if that type does not
                        ' declare them, and are then resolved at run time. Renaming those
                        ' properties on the child row class would surface only as a run-time error
                        ' here.
                        Dim row As Data.ModelRow
                        ' The child row is found by indexing the child table on REFPKEY and
                        ' looking up this row's current PKEY. If several child rows share that
                        ' REFPKEY, only the first one the index returns is ever used. The others
                        ' stay in the table untouched.
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        ' This getter has a side effect. When no child row is linked yet, it
                        ' creates one and adds it to the table. Any read of the value, the
                        ' description or the row itself can therefore grow _RELA_USERDATZUIDBER by
                        ' one row.
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
                            ' A freshly created child row gets a new GUID as its PKEY, in the
                            ' 32-hex-digit form without hyphens (format "N"). This overwrites the
                            ' RowIdentifier that NewRow's InitRow had just stored, so child rows
                            ' made here never keep the RowIdentifier as their key.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            ' The link to this row is the PKEY value at the moment of creation. If
                            ' PKEY is changed afterwards, this child row keeps the old value and
                            ' later lookups will no longer find it.
                            row.REFPKEY = PKEY
                            ' AddRow runs last, once PKEY and REFPKEY are both set, so the row
                            ' joins the table already carrying its link to this row.
                            table.AddRow(row)
                        End If
                        ' CType on the found row throws InvalidCastException if the child table
                        ' returned a row of any other class.
                        Return CType(row, _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Worked example: take a main row with PKEY "k1" and no linked child yet. Reading
                ''' this property finds no row under "k1", so it creates one with a new GUID as PKEY
                ''' and "k1" as REFPKEY, adds it, and returns its VALUEDB, which nothing has written
                ''' yet.
                ''' </summary>
                Public Property _RELA_USERDATZUIDBER() As String
                    Get
                        Return _RELA_USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' A With block evaluates _RELA_USERDATZUIDBER_Row once, so the comparison
                        ' and both assignments act on the same child row, including one the getter
                        ' has just created.
                        With _RELA_USERDATZUIDBER_Row
                            ' An unchanged value leaves the child row as it is. The _Row getter in
                            ' the With has already run, though, so a missing child row was still
                            ' created before this early exit.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            ' VALUEDB and VALUE are set to the same text, so the description read
                            ' through _RELA_USERDATZUIDBER_DESC equals the stored value until
                            ' something else rewrites VALUE. The ID columns of this row are not
                            ' touched by the setter.
                            .VALUEDB = value
                            .VALUE = value
                        End With
                    End Set
                End Property

                Public ReadOnly Property _RELA_USERDATZUIDBER_DESC() As String
                    Get
                        Return _RELA_USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This uses the same find-or-create lookup as _RELA_USERDATZUIDBER_Row, here over
                ''' _RELA_USERDATAENIDBER. Reading it adds a child row when none is linked yet.
                ''' </summary>
                Public ReadOnly Property _RELA_USERDATAENIDBER_Row() As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
                    Get
                        ' The name "_RELA_USERDATAENIDBER" has to match the name this child table
                        ' passes to its base constructor and the one used in the
                        ' RELA_USERDATAENIDBER relation of the public table constructor.
                        Dim table As _RELA_RELAView._RELA_USERDATAENIDBERTable = CType(GetSafeChildTableProperties("_RELA_USERDATAENIDBER"), _RELA_RELAView._RELA_USERDATAENIDBERTable)
                        Dim row As Data.ModelRow
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return CType(row, _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Worked example: if VALUEDB is "x", setting "x" returns at once, and setting "y"
                ''' writes "y" to both VALUEDB and VALUE of the one linked child row. Both reading
                ''' and writing start by finding or creating that row.
                ''' </summary>
                Public Property _RELA_USERDATAENIDBER() As String
                    Get
                        Return _RELA_USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With _RELA_USERDATAENIDBER_Row
                            ' An equal value leaves the row unchanged. Otherwise both VALUEDB and
                            ' VALUE receive the new text, and the ID columns are left as they are.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            .VALUEDB = value
                            .VALUE = value
                        End With
                    End Set
                End Property

                Public ReadOnly Property _RELA_USERDATAENIDBER_DESC() As String
                    Get
                        Return _RELA_USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This find-or-create lookup over _RELA_LEFTCONTEXT backs LeftContext and the left
                ''' branch of DirectedRelatedContext. Reading it can add a row.
                ''' </summary>
                Public ReadOnly Property _RELA_LEFTCONTEXT_Row() As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
                    Get
                        Dim table As _RELA_RELAView._RELA_LEFTCONTEXTTable = CType(GetSafeChildTableProperties("_RELA_LEFTCONTEXT"), _RELA_RELAView._RELA_LEFTCONTEXTTable)
                        Dim row As Data.ModelRow
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return CType(row, _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
                    End Get
                End Property

                ''' <summary>
                ''' The value property returns VALUEDB, the column the view's LeftContext maps, so
                ''' the property and the view column show the same text for a row.
                ''' </summary>
                Public Property _RELA_LEFTCONTEXT() As String
                    Get
                        Return _RELA_LEFTCONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With _RELA_LEFTCONTEXT_Row
                            ' An unchanged context exits early, so the "GALBETO" and "QMODE"
                            ' attributes are cleared only on a real change.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            .VALUEDB = value
                            .VALUE = value
                            ' A new left context invalidates the attributes carried for the old
                            ' one, VALUE1 (tagged "GALBETO") and VALUE2 (tagged "QMODE"). They are
                            ' cleared so that stale values are not read together with the new
                            ' VALUEDB.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End With
                    End Set
                End Property

                Public ReadOnly Property _RELA_LEFTCONTEXT_DESC() As String
                    Get
                        Return _RELA_LEFTCONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This find-or-create lookup over _RELA_LEFTPKEY backs LeftPkey and
                ''' LeftDescription. Reading it can add a row.
                ''' </summary>
                Public ReadOnly Property _RELA_LEFTPKEY_Row() As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
                    Get
                        ' The CType to _RELA_LEFTPKEYTable works only if the table found under
                        ' "_RELA_LEFTPKEY" is of that class, which is the class CreateChildTables
                        ' creates under that name.
                        Dim table As _RELA_RELAView._RELA_LEFTPKEYTable = CType(GetSafeChildTableProperties("_RELA_LEFTPKEY"), _RELA_RELAView._RELA_LEFTPKEYTable)
                        Dim row As Data.ModelRow
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return CType(row, _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
                    End Get
                End Property

                ''' <summary>
                ''' Unlike the context and relation setters, the key setters clear nothing after
                ''' writing. The key tables have no VALUE1 or VALUE2 columns, only VALUE and VALUEDB
                ''' besides the FIC, QMODE and INFOCONDPARAM columns.
                ''' </summary>
                Public Property _RELA_LEFTPKEY() As String
                    Get
                        Return _RELA_LEFTPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With _RELA_LEFTPKEY_Row
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            ' The key text also becomes VALUE, which is what LeftDescription and
                            ' the left branch of DirectedRelatedDescription read. For example,
                            ' setting this to "abc" makes LeftDescription read "abc" as well,
                            ' until VALUE is refilled.
                            .VALUEDB = value
                            .VALUE = value
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This reads VALUE of the left key row, the column LeftDescription maps. Like the
                ''' value getter, it can add the row first.
                ''' </summary>
                Public ReadOnly Property _RELA_LEFTPKEY_DESC() As String
                    Get
                        Return _RELA_LEFTPKEY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This find-or-create lookup over _RELA_RIGHTCONTEXT backs RightContext and the
                ''' "False" branch of DirectedRelatedContext. Reading it can add a row.
                ''' </summary>
                Public ReadOnly Property _RELA_RIGHTCONTEXT_Row() As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
                    Get
                        ' The right context getter uses the same name-based fetch. The name must
                        ' match the one _RELA_RIGHTCONTEXTTable passes to its base constructor.
                        Dim table As _RELA_RELAView._RELA_RIGHTCONTEXTTable = CType(GetSafeChildTableProperties("_RELA_RIGHTCONTEXT"), _RELA_RELAView._RELA_RIGHTCONTEXTTable)
                        Dim row As Data.ModelRow
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return CType(row, _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
                    End Get
                End Property

                ''' <summary>
                ''' Worked example: take a row with VALUEDB "c1" and with VALUE1 and VALUE2 filled.
                ''' Setting "c1" again keeps all of them, while setting "c2" stores "c2" in VALUEDB
                ''' and VALUE and sets VALUE1 and VALUE2 to Nothing.
                ''' </summary>
                Public Property _RELA_RIGHTCONTEXT() As String
                    Get
                        Return _RELA_RIGHTCONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With _RELA_RIGHTCONTEXT_Row
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            .VALUEDB = value
                            .VALUE = value
                            ' This mirrors the left context: the right side's "GALBETO" and "QMODE"
                            ' attributes are cleared whenever its context actually changes.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End With
                    End Set
                End Property

                Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC() As String
                    Get
                        Return _RELA_RIGHTCONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This find-or-create lookup over _RELA_RIGHTPKEY backs RightPkey,
                ''' RightDescription and the "False" branches of DirectedRelatedPkey,
                ''' DirectedRelatedId and DirectedRelatedDescription.
                ''' </summary>
                Public ReadOnly Property _RELA_RIGHTPKEY_Row() As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
                    Get
                        ' The index lookup uses this row's PKEY at call time, so the right key row
                        ' found here is the one whose REFPKEY equals that PKEY.
                        Dim table As _RELA_RELAView._RELA_RIGHTPKEYTable = CType(GetSafeChildTableProperties("_RELA_RIGHTPKEY"), _RELA_RELAView._RELA_RIGHTPKEYTable)
                        Dim row As Data.ModelRow
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return CType(row, _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
                    End Get
                End Property

                ''' <summary>
                ''' Worked example: a row with BACKWARD "False" and right key "r9" shows "r9" in
                ''' RightPkey. Through the "False" branch, it also shows "r9" in DirectedRelatedPkey
                ''' and DirectedRelatedId.
                ''' </summary>
                Public Property _RELA_RIGHTPKEY() As String
                    Get
                        Return _RELA_RIGHTPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With _RELA_RIGHTPKEY_Row
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            ' The same applies on the right side: RightDescription, and
                            ' DirectedRelatedDescription when BACKWARD is "False", show the raw
                            ' key text after this assignment until VALUE is refilled.
                            .VALUEDB = value
                            .VALUE = value
                        End With
                    End Set
                End Property

                Public ReadOnly Property _RELA_RIGHTPKEY_DESC() As String
                    Get
                        Return _RELA_RIGHTPKEY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This find-or-create lookup over _RELA_RELATION feeds the Relation column, the
                ''' directed text and icon, and all five flag columns. Reading it can add a row.
                ''' </summary>
                Public ReadOnly Property _RELA_RELATION_Row() As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow
                    Get
                        Dim table As _RELA_RELAView._RELA_RELATIONTable = CType(GetSafeChildTableProperties("_RELA_RELATION"), _RELA_RELAView._RELA_RELATIONTable)
                        Dim row As Data.ModelRow
                        Dim modelRows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If modelRows.Count <> 0 Then
                            row = modelRows(0)
                        Else
                            row = CType(table.NewRow(), _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return CType(row, _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
                    End Get
                End Property

                ''' <summary>
                ''' The value property returns VALUEDB, the same column the view's Relation column
                ''' maps.
                ''' </summary>
                Public Property _RELA_RELATION() As String
                    Get
                        Return _RELA_RELATION_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With _RELA_RELATION_Row
                            ' An unchanged relation exits before the clearing below, so rewriting
                            ' the same value keeps VALUE1 to VALUE8.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                Exit Property
                            End If
                            ' VALUE starts out as a copy of the new VALUEDB. For example, setting
                            ' the relation to "X" makes both VALUEDB and VALUE equal to "X" until
                            ' the description is filled in elsewhere.
                            .VALUEDB = value
                            .VALUE = value
                            ' Picking a different relation type clears every derived attribute of
                            ' the old one: VALUE1 (backward text), VALUE2 (bidirectional), VALUE3
                            ' and VALUE4 (icons), and VALUE5 to VALUE8 (equal, up, down,
                            ' directed). Until they are filled again, the view's Equal,
                            ' RelationBidirectional, Up, Down, Directed, DirectedRelationText and
                            ' DirectedRelationIcon columns have no source value.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Worked example: after _RELA_RELATION is set to "X", this getter returns "X".
                ''' DirectedRelationText also returns "X" for rows on the "False" branch, since that
                ''' branch reads VALUE.
                ''' </summary>
                Public ReadOnly Property _RELA_RELATION_DESC() As String
                    Get
                        Return _RELA_RELATION_Row.VALUE
                    End Get
                End Property


            End Class


        End Class

        Partial Public Class _RELA_RELATIONTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This child table holds the relation type. VALUEDB is the stored value and VALUE its
            ''' text, and VALUE1 to VALUE8 carry the per-type attributes tagged in AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning _RELA_RELA row. The RELA_RELATION relation and
            ''' _RELA_RELATION_Row both match on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0. None of the child accessors of _RELA_RELARow reads or sets it.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE is the text that DirectedRelationText returns on the "False" branch and that
            ''' _RELA_RELATION_DESC reads.
            ''' </summary>
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is the stored relation value. The view's Relation column maps it, and the
            ''' _RELA_RELATION setter compares it before writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE8 are plain String columns declared with Nothing. Their roles come
            ''' only from the ColFunction tags set in AddColumns and from the view columns that read
            ''' them.
            ''' </summary>
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE4", Nothing)
            ''' <summary>
            ''' VALUE5 to VALUE8, together with VALUE2, are the five columns the view reads as
            ''' Boolean through StringBooleanConverter.
            ''' </summary>
            Public ReadOnly VALUE5Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE7", Nothing)
            Public ReadOnly VALUE8Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE8", Nothing)


            ''' <summary>
            ''' The protected constructor builds the columns and tags without a parent table, and
            ''' Clone uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_RELATION")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' CreateChildTables calls this constructor with the _RELA_RELATable. The name passed
            ''' to the base must match the strings in CreateRelation, GetSafeChildTableProperties
            ''' and Table.Column that refer to this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_RELATION", parentTable)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Clone starts from the protected constructor, so the fresh table already has all
            ''' sixteen columns and their ColFunction tags before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_RELATIONTable)
            End Function


            ''' <summary>
            ''' Columns are added as PKEY, REFPKEY, IDX, then the VALUE group ending in VALUEDB,
            ''' then VALUE1 to VALUE8, each tagged right after it is added.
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
                ' The "ColFunction" tags are the only place in this table that names each VALUEn's
                ' role. The view reads VALUE1 as backward text, VALUE2 as bidirectional, VALUE3
                ' and VALUE4 as icons, and VALUE5 to VALUE8 as flags, so tags and view columns
                ' must change together.
                VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
                Columns.Add(VALUE2Column)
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

            ''' <summary>
            ''' As in the main table, a row from NewRow gets its RowIdentifier as primary key.
            ''' _RELA_RELATION_Row replaces that with a GUID immediately afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' NewRow builds and initialises the row but adds nothing to the table.
            ''' _RELA_RELATION_Row adds it after setting both keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_RELATIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_RELA_RELATIONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' The child tables report the legacy kind, in contrast to the view kind of
                    ' _RELA_RELATable.
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_RELATIONRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Each property casts _container to _RELA_RELATIONTable to reach its column field,
                ''' so this row class works only inside that table class.
                ''' </summary>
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

                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, _RELA_RELATIONTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, _RELA_RELATIONTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 carries the "DESCBW" tag and is what DirectedRelationText returns when
                ''' BACKWARD is not "False".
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

        Partial Public Class _RELA_LEFTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This child table holds the left side's key in VALUEDB and its description in VALUE.
            ''' There is one row per _RELA_RELA row, found through REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY links this key row to its owning _RELA_RELA row through the RELA_LEFTPKEY
            ''' relation. _RELA_LEFTPKEY_Row finds the row by indexing this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE holds the text that LeftDescription reads, and VALUEDB, declared last, holds
            ''' the key that LeftPkey reads.
            ''' </summary>
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            Protected Sub New()
                MyBase.New("_RELA_LEFTPKEY")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_LEFTPKEY", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_LEFTPKEYTable)
            End Function


            ''' <summary>
            ''' No column of the key tables gets a ColFunction tag, so all eight are plain. Their
            ''' order matches the first eight columns of the relation table.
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


            ''' <summary>
            ''' NewRow does not add the row. _RELA_LEFTPKEY_Row adds it after replacing the
            ''' RowIdentifier key with a GUID and setting REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_LEFTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_RELA_LEFTPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_LEFTPKEYRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' As in the other child row classes, each property reaches its column through a
                ''' cast of _container to _RELA_LEFTPKEYTable.
                ''' </summary>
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
                ''' VALUEDB on this row is the left-side key. The _RELA_LEFTPKEY setter on
                ''' _RELA_RELARow writes it together with VALUE.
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

        Partial Public Class _RELA_RIGHTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This is the right side's counterpart of _RELA_LEFTPKEYTable, with the key in VALUEDB
            ''' and the description in VALUE.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY links a right key row to its _RELA_RELA row through the RELA_RIGHTPKEY
            ''' relation, and it is the column that _RELA_RIGHTPKEY_Row indexes.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB here is the right-side key that RightPkey reads and that the "False" branch
            ''' of DirectedRelatedPkey returns.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            Protected Sub New()
                MyBase.New("_RELA_RIGHTPKEY")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_RIGHTPKEY", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_RIGHTPKEYTable)
            End Function


            ''' <summary>
            ''' The right key table adds the same eight columns in the same order as the left one,
            ''' so code that treats both sides alike can rely on matching names.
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

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_RIGHTPKEYRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Each property casts _container to _RELA_RIGHTPKEYTable, which ties this row
                ''' class to that table class.
                ''' </summary>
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
                ''' This VALUEDB is the column the _RELA_RIGHTPKEY setter compares against before
                ''' writing.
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

        Partial Public Class _RELA_RIGHTCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This child table holds the right side's context. VALUE1 and VALUE2 are tagged "GALBETO"
            ''' and "QMODE", and both are cleared whenever the context changes through
            ''' _RELA_RIGHTCONTEXT.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY links the right context row to its _RELA_RELA row through the
            ''' RELA_RIGHTCONTEXT relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB holds the right context text that RightContext and the "False" branch of
            ''' DirectedRelatedContext read.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE2", Nothing)


            Protected Sub New()
                MyBase.New("_RELA_RIGHTCONTEXT")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' CreateChildTables builds this table. The name "_RELA_RIGHTCONTEXT" here is the key
            ''' that both GetSafeChildTableProperties and Table.Column use to find it.
            ''' </summary>
            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_RIGHTCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_RIGHTCONTEXTTable)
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
                Columns.Add(VALUE1Column)
                ' The tags here must stay the same as those in _RELA_LEFTCONTEXTTable, since both
                ' setters clear VALUE1 and VALUE2 as one pair.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' Rows from NewRow carry their RowIdentifier as PKEY until _RELA_RIGHTCONTEXT_Row
            ''' replaces it with a GUID.
            ''' </summary>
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

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_RIGHTCONTEXTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Each property casts _container to _RELA_RIGHTCONTEXTTable to reach its column
                ''' field.
                ''' </summary>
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

                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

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

        Partial Public Class _RELA_LEFTCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This is the left side's context, with the same layout and tags as
            ''' _RELA_RIGHTCONTEXTTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY links the left context row to its _RELA_RELA row through the
            ''' RELA_LEFTCONTEXT relation, and it is the column that _RELA_LEFTCONTEXT_Row indexes.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE2", Nothing)


            Protected Sub New()
                MyBase.New("_RELA_LEFTCONTEXT")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_LEFTCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_LEFTCONTEXTTable)
            End Function


            ''' <summary>
            ''' The ten columns go in the same order as in _RELA_RIGHTCONTEXTTable, with VALUE1 and
            ''' VALUE2 last, each tagged right after it is added.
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


            ''' <summary>
            ''' NewRow does not add the row. _RELA_LEFTCONTEXT_Row adds it once both keys are set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_LEFTCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_RELA_LEFTCONTEXTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_LEFTCONTEXTRow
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
                ''' VALUEDB holds the left context text that LeftContext and the unkeyed branch of
                ''' DirectedRelatedContext read.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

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

        Partial Public Class _RELA_USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This user-data child table has a separate ID group of columns next to the VALUE
            ''' group. The accessors on _RELA_RELARow write only VALUEDB and VALUE.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY links the user-data row to its _RELA_RELA row through the
            ''' RELA_USERDATZUIDBER relation, and it is what _RELA_USERDATZUIDBER_Row indexes.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID group mirrors the VALUE group column for column, with the same FIC, QMODE,
            ''' INFOCONDPARAM and DB suffixes.
            ''' </summary>
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            Protected Sub New()
                MyBase.New("_RELA_USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_USERDATZUIDBERTable)
            End Function


            ''' <summary>
            ''' The thirteen columns go in as PKEY, REFPKEY, IDX, then the ID group, then the VALUE
            ''' group. No column is tagged.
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


            ''' <summary>
            ''' NewRow does not add the row. _RELA_USERDATZUIDBER_Row adds it after setting both
            ''' keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_RELA_USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_USERDATZUIDBERRow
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

                ''' <summary>
                ''' No view column maps ID. It is reached through this property of the child row.
                ''' </summary>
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
                ''' VALUEDB is the column that the _RELA_USERDATZUIDBER value property returns and
                ''' that its setter compares against.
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

        Partial Public Class _RELA_USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This table has the same layout as _RELA_USERDATZUIDBERTable. It is linked through
            ''' its own relation, RELA_USERDATAENIDBER.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY links this user-data row to its _RELA_RELA row through the
            ''' RELA_USERDATAENIDBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            Protected Sub New()
                MyBase.New("_RELA_USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _RELA_USERDATAENIDBERTable)
            End Function


            ''' <summary>
            ''' These are the same thirteen columns in the same order as in
            ''' _RELA_USERDATZUIDBERTable, and none is tagged.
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


            ''' <summary>
            ''' As in the other child tables, NewRow only builds and initialises the row, and
            ''' _RELA_USERDATAENIDBER_Row adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_RELA_USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.legacy
                End Get
            End Property


            Partial Public Class _RELA_USERDATAENIDBERRow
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
                ''' VALUEDB is what the _RELA_USERDATAENIDBER value property returns and what its
                ''' setter compares.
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


        Partial Public Class _RELA_RELARowView
            Inherits ModelRowView

            ''' <summary>
            ''' This is the row object of the view. Each property reads or writes through the
            ''' matching column of the containing _RELA_RELAView, so the column definitions in
            ''' CreateColumns decide what each property means.
            ''' </summary>
            <System.ComponentModel.DisplayName("Relation")> _
            Public Property Relation() As String
                Get
                    Return [Get](CType(_container, _RELA_RELAView).RelationColumn)
                End Get
                Set(ByVal value As String)
                    ' RelationColumn was built on VALUEDB of the relation child table, not on the
                    ' _RELA_RELATION property of _RELA_RELARow. That property's setter is the code
                    ' here that also writes VALUE and clears VALUE1 to VALUE8.
                    [Set](CType(_container, _RELA_RELAView).RelationColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property is typed Object because the converter returns whichever of the two
            ''' context columns BACKWARD selects.
            ''' </summary>
            <System.ComponentModel.DisplayName("DirectedRelatedContext")> _
            Public Property DirectedRelatedContext() As Object
                Get
                    Return [Get](CType(_container, _RELA_RELAView).DirectedRelatedContextColumn)
                End Get
                Set(ByVal value As Object)
                    [Set](CType(_container, _RELA_RELAView).DirectedRelatedContextColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DirectedRelatedPkey")> _
            Public Property DirectedRelatedPkey() As Object
                Get
                    ' Worked example: with left key "a1", right key "b2" and BACKWARD "False",
                    ' this returns "b2". With BACKWARD "True" it returns "a1".
                    Return [Get](CType(_container, _RELA_RELAView).DirectedRelatedPkeyColumn)
                End Get
                Set(ByVal value As Object)
                    [Set](CType(_container, _RELA_RELAView).DirectedRelatedPkeyColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DirectedRelatedId")> _
            Public Property DirectedRelatedId() As Object
                Get
                    Return [Get](CType(_container, _RELA_RELAView).DirectedRelatedIdColumn)
                End Get
                Set(ByVal value As Object)
                    [Set](CType(_container, _RELA_RELAView).DirectedRelatedIdColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DirectedRelationText")> _
            Public Property DirectedRelationText() As Object
                Get
                    ' Worked example: take a relation child row with VALUE "t1" and VALUE1 "t2".
                    ' This returns "t1" when BACKWARD is "False" and "t2" otherwise.
                    Return [Get](CType(_container, _RELA_RELAView).DirectedRelationTextColumn)
                End Get
                Set(ByVal value As Object)
                    [Set](CType(_container, _RELA_RELAView).DirectedRelationTextColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DirectedRelatedDescription")> _
            Public Property DirectedRelatedDescription() As Object
                Get
                    Return [Get](CType(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn)
                End Get
                Set(ByVal value As Object)
                    [Set](CType(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Setting Backward changes which side every Directed* property returns for this row.
            ''' </summary>
            <System.ComponentModel.DisplayName("Backward")> _
            Public Property Backward() As String
                Get
                    ' Backward returns the raw BACKWARD text, for instance "False", not a Boolean,
                    ' and the declared property type is String.
                    Return [Get](CType(_container, _RELA_RELAView).BackwardColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).BackwardColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DirectedRelationIcon")> _
            Public Property DirectedRelationIcon() As Object
                Get
                    ' DirectedRelationIcon returns VALUE3 or VALUE4 of the relation child row as
                    ' Object. After a change of relation through _RELA_RELATION, both are Nothing
                    ' until they are refilled.
                    Return [Get](CType(_container, _RELA_RELAView).DirectedRelationIconColumn)
                End Get
                Set(ByVal value As Object)
                    [Set](CType(_container, _RELA_RELAView).DirectedRelationIconColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' LeftPkey and RightPkey return the stored key of each side no matter what BACKWARD
            ''' holds. Use DirectedRelatedPkey when the far side is wanted.
            ''' </summary>
            <System.ComponentModel.DisplayName("LeftPkey")> _
            Public Property LeftPkey() As String
                Get
                    ' LeftPkey reads and writes through LeftPkeyColumn, which was built on VALUEDB
                    ' of _RELA_LEFTPKEYTable. It does not go through the _RELA_LEFTPKEY property
                    ' of _RELA_RELARow, whose setter also copies the key into VALUE.
                    Return [Get](CType(_container, _RELA_RELAView).LeftPkeyColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).LeftPkeyColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RightPkey")> _
            Public Property RightPkey() As String
                Get
                    Return [Get](CType(_container, _RELA_RELAView).RightPkeyColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).RightPkeyColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LeftDescription")> _
            Public Property LeftDescription() As String
                Get
                    ' LeftDescription is VALUE of the left key row, the same column that
                    ' _RELA_LEFTPKEY_DESC reads.
                    Return [Get](CType(_container, _RELA_RELAView).LeftDescriptionColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).LeftDescriptionColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RightDescription")> _
            Public Property RightDescription() As String
                Get
                    Return [Get](CType(_container, _RELA_RELAView).RightDescriptionColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).RightDescriptionColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RightContext")> _
            Public Property RightContext() As String
                Get
                    ' RightContext maps VALUEDB of the right context row directly. It does not go
                    ' through the _RELA_RIGHTCONTEXT property, which clears VALUE1 and VALUE2 on a
                    ' change.
                    Return [Get](CType(_container, _RELA_RELAView).RightContextColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).RightContextColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LeftContext")> _
            Public Property LeftContext() As String
                Get
                    ' LeftContext reads VALUEDB of the left context row, the same value that the
                    ' _RELA_LEFTCONTEXT property returns.
                    Return [Get](CType(_container, _RELA_RELAView).LeftContextColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).LeftContextColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RelationDescription comes from BEZEICHNUNG on the _RELA_RELA row itself, not from
            ''' the relation type's VALUE, which the Directed text reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("RelationDescription")> _
            Public Property RelationDescription() As String
                Get
                    ' RelationDescription is the only row view property whose column reads a
                    ' column of the _RELA_RELA row itself other than BACKWARD.
                    Return [Get](CType(_container, _RELA_RELAView).RelationDescriptionColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, _RELA_RELAView).RelationDescriptionColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Equal and the four flag properties after it read VALUE5, VALUE2, VALUE6, VALUE7 and
            ''' VALUE8 of the relation child row through StringBooleanConverter. Changing the
            ''' relation through _RELA_RELATION clears all five of these sources.
            ''' </summary>
            <System.ComponentModel.DisplayName("")> _
            Public Property Equal() As Boolean
                Get
                    ' Equal comes first of the five flags in the row view, in the same order as in
                    ' Columns.
                    Return [Get](CType(_container, _RELA_RELAView).EqualColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, _RELA_RELAView).EqualColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("")> _
            Public Property RelationBidirectional() As Boolean
                Get
                    Return [Get](CType(_container, _RELA_RELAView).RelationBidirectionalColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, _RELA_RELAView).RelationBidirectionalColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("")> _
            Public Property Up() As Boolean
                Get
                    Return [Get](CType(_container, _RELA_RELAView).UpColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, _RELA_RELAView).UpColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("")> _
            Public Property Down() As Boolean
                Get
                    Return [Get](CType(_container, _RELA_RELAView).DownColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, _RELA_RELAView).DownColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("")> _
            Public Property Directed() As Boolean
                Get
                    Return [Get](CType(_container, _RELA_RELAView).DirectedColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, _RELA_RELAView).DirectedColumn, value)
                End Set
            End Property

        End Class


    End Class
End Namespace
