Option Strict Off
Option Explicit On
Option Infer Off

Imports System
Imports System.ComponentModel
Imports System.Collections
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PatConstants

Imports ObroFen.Data.Specialized
Imports System.Runtime.CompilerServices
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen
Imports ObroFen.ValueConverter
Imports ObroFen.ValueConverter.Generic

Namespace BaseTypes.PO.AKTE
    Partial Public Class _RELA_RELAView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These fields are assigned in CreateColumns. Each public *Column property returns its
        ''' field as it is, so it is Nothing until CreateColumns has run.
        ''' </summary>
        Protected _RelationColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The five Directed* fields are typed ModelColumn(Of Object, String). Each takes BACKWARD
        ''' of the relation row, a String, as its source, and CreateColumns gives each one a
        ''' SelectCaseConverter that chooses among child columns. The row view therefore exposes
        ''' these five as Object, while the other view columns are String or Boolean.
        ''' </summary>
        Protected _DirectedRelatedContextColumn As ModelColumn(Of Object, String)
        ''' <summary>
        ''' This column chooses VALUEDB of either the left or the right key table. Its pairing of
        ''' sides must stay the same as in _DirectedRelatedContextColumn, or a related key would be
        ''' shown next to the context of the other record.
        ''' </summary>
        Protected _DirectedRelatedPkeyColumn As ModelColumn(Of Object, String)
        ''' <summary>
        ''' This column is built from exactly the same source, columns and pair as
        ''' _DirectedRelatedPkeyColumn. A change made to one of the two definitions in CreateColumns
        ''' has to be made to the other as well, or the two would stop agreeing.
        ''' </summary>
        Protected _DirectedRelatedIdColumn As ModelColumn(Of Object, String)
        ''' <summary>
        ''' This column chooses between two columns of the one _RELA_RELATION child row, VALUE1 and
        ''' VALUE, so it reads neither the left nor the right child tables.
        ''' </summary>
        Protected _DirectedRelationTextColumn As ModelColumn(Of Object, String)
        ''' <summary>
        ''' This column chooses between VALUE of the left and the right key tables. That is the text
        ''' which the key setters of _RELA_RELARow copy from the stored key.
        ''' </summary>
        Protected _DirectedRelatedDescriptionColumn As ModelColumn(Of Object, String)
        ''' <summary>
        ''' This is the only view column over BACKWARD that has no converter. It passes the stored
        ''' text through unchanged, so it shows exactly the value the Directed* columns test against
        ''' "False".
        ''' </summary>
        Protected _BackwardColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This column chooses between VALUE4 and VALUE3 of the relation type row. The
        ''' _RELA_RELATION setter clears both whenever the relation key changes, so the icon columns
        ''' start empty for a new relation type.
        ''' </summary>
        Protected _DirectedRelationIconColumn As ModelColumn(Of Object, String)
        ''' <summary>
        ''' LeftPkey and RightPkey are fixed to one side each and never consult BACKWARD. LeftPkey
        ''' reads the same field that the _RELA_LEFTPKEY property of the table row reads and writes.
        ''' </summary>
        Protected _LeftPkeyColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This column reads VALUEDB of the right key table, the field the _RELA_RIGHTPKEY property
        ''' of _RELA_RELARow compares before writing.
        ''' </summary>
        Protected _RightPkeyColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This column reads VALUE, not VALUEDB, of the left key table. After a key is written
        ''' through _RELA_LEFTPKEY the two are equal, and they differ only once VALUE is changed on
        ''' its own.
        ''' </summary>
        Protected _LeftDescriptionColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the right-side counterpart of _LeftDescriptionColumn, over VALUE of the right
        ''' key table.
        ''' </summary>
        Protected _RightDescriptionColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This column reads VALUEDB of the right context table. VALUE1 and VALUE2 of that table
        ''' have no view column of their own here.
        ''' </summary>
        Protected _RightContextColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This column reads VALUEDB of the left context table, the field the _RELA_LEFTCONTEXT
        ''' property compares before it writes and clears.
        ''' </summary>
        Protected _LeftContextColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Besides Backward, this is the only view column whose value is a field of the relation
        ''' row itself rather than of a child row.
        ''' </summary>
        Protected _RelationDescriptionColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Equal is the first of five Boolean columns. Their declared type pairs a Boolean value
        ''' with a String source column, which is why CreateColumns gives each of them a
        ''' StringBooleanConverter.
        ''' </summary>
        Protected _EqualColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Like the other flags, RelationBidirectional loses its stored text whenever
        ''' _RELA_RELATION is given a new key, because that setter clears VALUE2.
        ''' </summary>
        Protected _RelationBidirectionalColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Up, Down and Directed sit in three separate string columns, VALUE6, VALUE7 and VALUE8.
        ''' Nothing in this class ties their values to one another.
        ''' </summary>
        Protected _UpColumn As ModelColumn(Of Boolean, String)
        Protected _DownColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Directed reads VALUE8 and is separate from BACKWARD. The Directed* columns choose their
        ''' side from BACKWARD alone, never from this flag.
        ''' </summary>
        Protected _DirectedColumn As ModelColumn(Of Boolean, String)

        ''' <summary>
        ''' Every constructor passes the name "_RELA_RELA". It must match the name _RELA_RELATable
        ''' gives itself and the key CreateColumns uses to fetch that table.
        ''' </summary>
        Public Sub New(mt As _RELA_RELAView._RELA_RELATable)
            ' CreateView uses this overload when it gets no parent row. The view then covers the
            ' table mt, and no parent relation is given to the base class.
            MyBase.New("_RELA_RELA", mt)
        End Sub

        ''' <summary>
        ''' There is one constructor per parent row type. CreateView in _RELA_RELATable picks among
        ''' them by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
            ' This builds the view under a row view of the AKTE view. The relation is handed to
            ' the base class as it came from CreateView.
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This does the same for a plain AKTE table row instead of its row view. The two AKTE
        ''' overloads differ only in the type of the parent.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A relation row view can itself be the parent, so a relation view can hang below a
        ''' relation row.
        ''' </summary>
        Public Sub New(parentRow As _RELA_RELAView._RELA_RELARowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This matches the previous overload, but for a bare _RELA_RELARow rather than its row
        ''' view.
        ''' </summary>
        Public Sub New(parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("_RELA_RELA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This table holds the relation rows and owns the seven child tables that carry their
        ''' keys, contexts, relation type and user data. The constructor taking an AKTE table builds
        ''' the children and the relations. The parameterless one, used by Clone, builds only the
        ''' four columns.
        ''' </summary>
        Public Class _RELA_RELATable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key, and InitRow fills it. The child lookups in _RELA_RELARow
            ''' key on PKEY; the REFPKEY column of this table is not part of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' BEZEICHNUNG is the free text of the relation row. RelationDescription in the view
            ''' reads it directly, so it can be shown without any child row being created.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            ''' <summary>
            ''' BACKWARD decides the side in every Directed* column of the view; see CreateColumns.
            ''' </summary>
            Public ReadOnly BACKWARDColumn As New ModelColumn(Of String)("BACKWARD", False)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' This constructor is used by Clone. It builds the columns only, with no child tables
            ''' and no relations.
            ''' </summary>
            Protected Sub New()
                ' Only the name is passed here. Unlike the public constructor, no parent table is
                ' given to the base class.
                MyBase.New("_RELA_RELA")
                ' In both constructors AddColumns runs before InitClass, and InitClass runs last.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This attaches the table to an AKTE table. It then runs AddColumns,
            ''' CreateChildTables, seven CreateRelation calls and InitClass, in that order.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("_RELA_RELA", parentTable)
                ' The CreateRelation calls below find PKEY by name through Columns.Column("PKEY"),
                ' so the columns must be added before them.
                AddColumns()
                ' CreateChildTables has to run before the CreateRelation calls.
                ' Column("_RELA_...", "REFPKEY") names tables that only exist once
                ' CreateChildTables has built them.
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child table's REFPKEY. This is the
                ' same pairing the row properties of _RELA_RELARow use with their REFPKEY index.
                CreateRelation("RELA_USERDATZUIDBER", Columns.Column("PKEY"), Column("_RELA_USERDATZUIDBER", "REFPKEY"), True)
                ' Each relation name is the child table name without its leading underscore. The
                ' second name in each line is the child table, which must match the name that
                ' table gives MyBase.New.
                CreateRelation("RELA_USERDATAENIDBER", Columns.Column("PKEY"), Column("_RELA_USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("RELA_LEFTCONTEXT", Columns.Column("PKEY"), Column("_RELA_LEFTCONTEXT", "REFPKEY"), True)
                CreateRelation("RELA_LEFTPKEY", Columns.Column("PKEY"), Column("_RELA_LEFTPKEY", "REFPKEY"), True)
                CreateRelation("RELA_RIGHTCONTEXT", Columns.Column("PKEY"), Column("_RELA_RIGHTCONTEXT", "REFPKEY"), True)
                CreateRelation("RELA_RIGHTPKEY", Columns.Column("PKEY"), Column("_RELA_RIGHTPKEY", "REFPKEY"), True)
                CreateRelation("RELA_RELATION", Columns.Column("PKEY"), Column("_RELA_RELATION", "REFPKEY"), True)
                ' InitClass comes after all seven relations, just as the parameterless constructor
                ' also calls it last.
                InitClass()
            End Sub

            ''' <summary>
            ''' The new instance is typed _RELA_RELATable, so the copy keeps the typed column fields
            ''' and uses _RELA_RELARow as its row type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone hands InitClone a table built by the parameterless constructor, which has
                ' no child tables or relations of its own.
                Return InitClone(New _RELA_RELAView._RELA_RELATable())
            End Function

            ''' <summary>
            ''' This adds this table's four columns in a fixed order: PKEY, BEZEICHNUNG, BACKWARD,
            ''' REFPKEY. The column objects are per-instance ReadOnly fields, so each table
            ''' instance, clones included, adds its own objects.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(BACKWARDColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Being Overridable, this can be replaced in a derived table. New still names all
            ''' seven tables when it creates the relations, so an override has to provide tables
            ''' under those seven names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The locals are discarded at once. Each child table remains only through what its
                ' constructor does with the parent passed in (Me). This method must run before the
                ' CreateRelation calls in New, which look these tables up by name.
                Dim userDatZuIdBerTable As New _RELA_RELAView._RELA_USERDATZUIDBERTable(Me)
                Dim userDatAenIdBerTable As New _RELA_RELAView._RELA_USERDATAENIDBERTable(Me)
                Dim leftContextTable As New _RELA_RELAView._RELA_LEFTCONTEXTTable(Me)
                Dim leftPkeyTable As New _RELA_RELAView._RELA_LEFTPKEYTable(Me)
                Dim rightContextTable As New _RELA_RELAView._RELA_RIGHTCONTEXTTable(Me)
                Dim rightPkeyTable As New _RELA_RELAView._RELA_RIGHTPKEYTable(Me)
                ' After this line all seven children exist. This last one is the table that
                ' CreateColumns reads for the relation type, text, icon and flag columns.
                Dim relationTable As New _RELA_RELAView._RELA_RELATIONTable(Me)
            End Sub

            ''' <summary>
            ''' This chooses a constructor by the runtime type of parentRow and passes
            ''' parentRelation through unchanged. The result is either a _RELA_RELAView or whatever
            ''' the base implementation returns.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' With no parent row, the view is built on this table alone, without a relation.
                ' Each known parent row type has its own constructor; any other type goes to the
                ' base implementation.
                If parentRow Is Nothing Then
                    ' parentRelation is not used in this branch.
                    view = New _RELA_RELAView(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    ' For the AKTE parent the row view test comes before the plain row test, and
                    ' the same order is kept for the relation row types below.
                    view = New _RELA_RELAView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    view = New _RELA_RELAView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then
                    view = New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
                ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then
                    view = New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
                Else
                    ' Rows of any other type go to the base implementation, so no _RELA_RELAView
                    ' is built here for them.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new relation row gets its RowIdentifier as primary key. The child rows
                ' link to this PKEY through their REFPKEY.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow creates the row and gives it its key through InitRow, but it does not call
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_RELATable._RELA_RELARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' This must name the class that NewRow creates; both use _RELA_RELARow.
                    Return GetType(_RELA_RELAView._RELA_RELATable._RELA_RELARow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' This is a Standard table, unlike the SingleValue child tables, from which
                    ' the row properties read one row per relation row.
                    Return enumTableKind.Standard
                End Get
            End Property

            ''' <summary>
            ''' Relation row. Each group of _RELA_X properties gives typed access to one child
            ''' table. The _Row property finds or creates the child row, the plain property reads
            ''' and writes its VALUEDB, and the _DESC property reads its VALUE.
            ''' </summary>
            Public Class _RELA_RELARow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The typed properties below cast _container to _RELA_RELATable, so this row
                ''' belongs in a table of that type. NewRow passes Me for that reason.
                ''' </summary>
                Public Sub New(table As _RELA_RELAView._RELA_RELATable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the key that all seven child getters look up in the REFPKEY column of
                ''' their child table.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' DirectCast of _container throws InvalidCastException if the row sits in
                        ' a table of another type. NewRow passes Me, so rows made there always
                        ' match.
                        Return [Get](DirectCast(_container, _RELA_RELATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Changing PKEY after child rows exist leaves their REFPKEY on the old
                        ' value. The next read of, say, _RELA_LEFTPKEY then finds no match and
                        ' adds a fresh child row, while the old one stays in its table.
                        [Set](DirectCast(_container, _RELA_RELATable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' RelationDescription in the view reads this field, and no child row is involved.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' BACKWARD is stored as text. The Directed* view columns compare it with the
                ''' string "False".
                ''' </summary>
                Public Property BACKWARD As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATable).BACKWARDColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATable).BACKWARDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is REFPKEY of the relation row. The child getters do not use it: they
                ''' compare the children's REFPKEY with this row's PKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Each call repeats the index lookup and returns the row it finds or creates.
                ''' Nothing is cached on this object, so on a row with no child, the first read adds
                ''' one and the second read finds that same row.
                ''' </summary>
                Public ReadOnly Property _RELA_USERDATZUIDBER_Row As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
                    Get
                        Dim row As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
                        ' The name must be the one _RELA_USERDATZUIDBERTable passes to MyBase.New.
                        ' The result is assigned to the typed local without a cast.
                        Dim childTable As _RELA_RELAView._RELA_USERDATZUIDBERTable = GetSafeChildTableProperties("_RELA_USERDATZUIDBER")
                        ' The child row is found through an index on REFPKEY, using this row's
                        ' PKEY. The child table is SingleValue and only rows(0) is read, so any
                        ' further rows with the same REFPKEY are never reached through these
                        ' properties.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Take PKEY "A1" and one child row whose REFPKEY is "A1": Count is 1 and
                        ' that row is returned. With no such child row, Count is 0 and the Else
                        ' branch runs.
                        If rows.Count <> 0 Then
                            ' rows(0) is assigned to the typed variable by implicit conversion, so
                            ' a row of another type here would throw InvalidCastException.
                            row = rows(0)
                        Else
                            ' On a miss the getter adds a child row itself. Reading
                            ' _RELA_USERDATZUIDBER, its _DESC property or this property on a
                            ' relation row that has no user data therefore grows the child table
                            ' by one row. Even a pass that only reads values changes the data set.
                            row = childTable.NewRow()
                            ' This replaces the PKEY that InitRow took from RowIdentifier with a
                            ' new GUID. Format "N" writes 32 hex digits without hyphens, for
                            ' example 32 characters where the default "D" format gives 36.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' carrying the key that the lookup above searches for on the next
                            ' read.
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        ' The same kind of object is returned whether it was found or just
                        ' created, so a caller cannot tell the two cases apart.
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This gives typed string access to the user data child row. Reads return VALUEDB,
                ''' and writes go through the compare-then-write setter below.
                ''' </summary>
                Public Property _RELA_USERDATZUIDBER As String
                    Get
                        ' Reading also goes through the _Row getter and can therefore add the
                        ' child row.
                        Return _RELA_USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The getter runs before the comparison, so even an assignment that leaves
                        ' the value as it is can add a child row to the table.
                        Dim tmp As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow = _RELA_USERDATZUIDBER_Row
                        ' Only a changed value is written, and Compare.String decides what counts
                        ' as equal. Assigning the current value leaves VALUEDB, VALUE and every
                        ' other field untouched.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            tmp.VALUEDB = value
                            ' VALUE, which the _DESC property reads, gets the raw value as well.
                            ' Until something else writes a text into VALUE, the description is
                            ' the stored key itself.
                            tmp.VALUE = value
                        End If

                        ' Clearing the local only drops the reference. The child row stays in its
                        ' table with the values just written.
                        tmp = Nothing
                    End Set
                End Property

                Public ReadOnly Property _RELA_USERDATZUIDBER_DESC As String
                    Get
                        ' The description is VALUE of the child row. The setter above fills it
                        ' with the same raw value as VALUEDB.
                        Return _RELA_USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property _RELA_USERDATAENIDBER_Row As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
                    Get
                        Dim row As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
                        ' GetSafeChildTableProperties is called with "_RELA_USERDATAENIDBER",
                        ' which must match the name that table gives MyBase.New.
                        Dim childTable As _RELA_RELAView._RELA_USERDATAENIDBERTable = GetSafeChildTableProperties("_RELA_USERDATAENIDBER")
                        ' This is the same find-or-create as _RELA_USERDATZUIDBER_Row. The first
                        ' row with REFPKEY = PKEY is used; otherwise a row with a new GUID as PKEY
                        ' is added.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Only the first match is used. A second child row with the same REFPKEY
                        ' would stay in the table but is never reached through this property.
                        If rows.Count <> 0 Then
                            row = rows(0)
                        Else
                            row = childTable.NewRow()
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' The new row enters the table with REFPKEY already equal to this
                            ' row's PKEY, so the next call takes the rows(0) branch.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This reads and writes VALUEDB of the second user data row. ID, IDDB and the
                ''' other ID columns of that row are reached only through _RELA_USERDATAENIDBER_Row.
                ''' </summary>
                Public Property _RELA_USERDATAENIDBER As String
                    Get
                        ' On a relation row with no such child row, a read adds one and returns
                        ' its VALUEDB, which nothing has set yet.
                        Return _RELA_USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmp As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow = _RELA_USERDATAENIDBER_Row
                        ' Only a changed value is written, to both VALUEDB and VALUE; the ID
                        ' fields of the row stay as they were.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            ' VALUEDB and VALUE are written in this order, both with the same
                            ' value.
                            tmp.VALUEDB = value
                            tmp.VALUE = value
                        End If

                        tmp = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' The description is VALUE of the same child row. Like every _DESC property,
                ''' reading it can create that row.
                ''' </summary>
                Public ReadOnly Property _RELA_USERDATAENIDBER_DESC As String
                    Get
                        Return _RELA_USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property _RELA_LEFTCONTEXT_Row As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
                    Get
                        Dim row As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
                        ' The left context table is fetched by name. The LeftContext and
                        ' DirectedRelatedContext view columns read the same table.
                        Dim childTable As _RELA_RELAView._RELA_LEFTCONTEXTTable = GetSafeChildTableProperties("_RELA_LEFTCONTEXT")
                        ' This is the same find-or-create as the other child rows, so even a read
                        ' can add a context row.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = rows(0)
                        Else
                            row = childTable.NewRow()
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This gives string access to the left context key. Its setter differs from the
                ''' key setters by also clearing VALUE1 and VALUE2.
                ''' </summary>
                Public Property _RELA_LEFTCONTEXT As String
                    Get
                        ' This returns VALUEDB, the field the LeftContext view column shows.
                        Return _RELA_LEFTCONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmp As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow = _RELA_LEFTCONTEXT_Row
                        ' The clearing below runs only inside this branch, so assigning the key
                        ' the row already holds keeps VALUE1 and VALUE2.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            tmp.VALUEDB = value
                            tmp.VALUE = value
                            ' VALUE1 (tagged GALBETO) and VALUE2 (tagged QMODE) belong to the
                            ' previous key. They are cleared so they are never read together with
                            ' the new one. This list must stay in step with the VALUEn columns of
                            ' _RELA_LEFTCONTEXTTable.
                            tmp.VALUE1 = Nothing
                            tmp.VALUE2 = Nothing
                        End If

                        tmp = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' No view column reads VALUE of the context tables; LeftContext and
                ''' DirectedRelatedContext read VALUEDB.
                ''' </summary>
                Public ReadOnly Property _RELA_LEFTCONTEXT_DESC As String
                    Get
                        Return _RELA_LEFTCONTEXT_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property _RELA_LEFTPKEY_Row As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
                    Get
                        Dim row As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
                        ' The left key table is fetched by the same name that _RELA_LEFTPKEYTable
                        ' passes to MyBase.New.
                        Dim childTable As _RELA_RELAView._RELA_LEFTPKEYTable = GetSafeChildTableProperties("_RELA_LEFTPKEY")
                        ' This is the same find-or-create as the other child rows. LeftPkey and
                        ' DirectedRelatedPkey in the view read the VALUEDB of this row.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' If the index gives several rows for this PKEY, only the first is ever
                        ' returned.
                        If rows.Count <> 0 Then
                            row = rows(0)
                        Else
                            row = childTable.NewRow()
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This gives string access to the left key. The write rule matches the other key
                ''' and user data setters: compare first, then set VALUEDB and VALUE together.
                ''' </summary>
                Public Property _RELA_LEFTPKEY As String
                    Get
                        Return _RELA_LEFTPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmp As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow = _RELA_LEFTPKEY_Row
                        ' VALUE takes the raw key as well. DirectedRelatedDescription and
                        ' LeftDescription show it until VALUE is given a text.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            ' For example, writing "K7" on a fresh child row gives VALUEDB "K7"
                            ' and VALUE "K7". Writing "K7" a second time changes nothing.
                            tmp.VALUEDB = value
                            tmp.VALUE = value
                        End If

                        tmp = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' This reads the same VALUE that the LeftDescription view column shows.
                ''' </summary>
                Public ReadOnly Property _RELA_LEFTPKEY_DESC As String
                    Get
                        Return _RELA_LEFTPKEY_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property _RELA_RIGHTCONTEXT_Row As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
                    Get
                        Dim row As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
                        ' The right context table is fetched by name, like the left one, so a
                        ' relation row can hold one left and one right context row.
                        Dim childTable As _RELA_RELAView._RELA_RIGHTCONTEXTTable = GetSafeChildTableProperties("_RELA_RIGHTCONTEXT")
                        ' This is the same find-or-create as the left context row.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = rows(0)
                        Else
                            row = childTable.NewRow()
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This is the right-side twin of _RELA_LEFTCONTEXT, and it writes to the right
                ''' context table.
                ''' </summary>
                Public Property _RELA_RIGHTCONTEXT As String
                    Get
                        ' VALUEDB here is what the RightContext view column shows.
                        Return _RELA_RIGHTCONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmp As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow = _RELA_RIGHTCONTEXT_Row
                        ' The comparison comes first; VALUE1 and VALUE2 below are cleared only
                        ' when the key changes.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            tmp.VALUEDB = value
                            tmp.VALUE = value
                            ' Same rule as the left context: VALUE1 and VALUE2 of
                            ' _RELA_RIGHTCONTEXTTable are dropped whenever VALUEDB changes.
                            tmp.VALUE1 = Nothing
                            tmp.VALUE2 = Nothing
                        End If

                        tmp = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' No view column reads this VALUE; RightContext reads VALUEDB.
                ''' </summary>
                Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC As String
                    Get
                        Return _RELA_RIGHTCONTEXT_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property _RELA_RIGHTPKEY_Row As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
                    Get
                        ' This is the same find-or-create as the left key row.
                        Dim row As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
                        ' The name must match what _RELA_RIGHTPKEYTable passes to MyBase.New.
                        Dim childTable As _RELA_RELAView._RELA_RIGHTPKEYTable = GetSafeChildTableProperties("_RELA_RIGHTPKEY")
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' A Count of 0 means this relation row has no right key row yet, and one
                        ' is created below.
                        If rows.Count <> 0 Then
                            row = rows(0)
                        Else
                            row = childTable.NewRow()
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' After AddRow the table holds a row whose PKEY is fresh GUID text and
                            ' whose REFPKEY equals this row's PKEY.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This gives string access to the right key, with the same compare-then-write rule
                ''' as the left key.
                ''' </summary>
                Public Property _RELA_RIGHTPKEY As String
                    Get
                        ' This is the same VALUEDB the RightPkey view column reads.
                        Return _RELA_RIGHTPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmp As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow = _RELA_RIGHTPKEY_Row
                        ' This is the same rule as the left key: a changed value goes to both
                        ' VALUEDB and VALUE.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            tmp.VALUEDB = value
                            tmp.VALUE = value
                        End If

                        tmp = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' This is the same VALUE the RightDescription view column shows.
                ''' </summary>
                Public ReadOnly Property _RELA_RIGHTPKEY_DESC As String
                    Get
                        Return _RELA_RIGHTPKEY_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property _RELA_RELATION_Row As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow
                    Get
                        Dim row As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow
                        ' The relation type table fetched here also feeds the Relation, flag, text
                        ' and icon columns of the view.
                        Dim childTable As _RELA_RELAView._RELA_RELATIONTable = GetSafeChildTableProperties("_RELA_RELATION")
                        ' This is the same find-or-create. A new relation row has no relation type
                        ' row until one of these properties is read or written.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = rows(0)
                        Else
                            row = childTable.NewRow()
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' This gives string access to the relation type key, the same VALUEDB that the
                ''' view's Relation column reads.
                ''' </summary>
                Public Property _RELA_RELATION As String
                    Get
                        Return _RELA_RELATION_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row can add it, so assigning a key to a relation row with
                        ' no type row first creates that row.
                        Dim tmp As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow = _RELA_RELATION_Row
                        ' VALUEDB is the compared field. Writing the same key again keeps VALUE
                        ' and VALUE1 to VALUE8 as they are.
                        If [Common].CommonFunctions.Compare.[String](tmp.VALUEDB, value) = False Then
                            tmp.VALUEDB = value
                            ' VALUE gets the key too. So the column that DirectedRelationText
                            ' pairs with "False" shows the key until VALUE is given a text.
                            tmp.VALUE = value
                            ' Every VALUEn of the relation row is cleared when the key changes.
                            ' The view's Equal, RelationBidirectional, Up, Down and Directed
                            ' flags, the directed text and the directed icon all read these
                            ' columns. Without this step they would keep describing the previous
                            ' relation. Any VALUEn column added to _RELA_RELATIONTable has to be
                            ' cleared here too.
                            tmp.VALUE1 = Nothing
                            tmp.VALUE2 = Nothing
                            tmp.VALUE3 = Nothing
                            tmp.VALUE4 = Nothing
                            tmp.VALUE5 = Nothing
                            tmp.VALUE6 = Nothing
                            tmp.VALUE7 = Nothing
                            tmp.VALUE8 = Nothing
                        End If

                        tmp = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' VALUE here is the column that DirectedRelationText pairs with "False".
                ''' </summary>
                Public ReadOnly Property _RELA_RELATION_DESC As String
                    Get
                        Return _RELA_RELATION_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Relation type child table, holding one row per relation row, keyed by REFPKEY. VALUEDB
        ''' holds the relation type key, VALUE its text, and VALUE1 to VALUE8 further attributes
        ''' tagged by ColFunction.
        ''' </summary>
        Public Class _RELA_RELATIONTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This is the only column of this table marked IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning relation row. The relation RELA_RELATION and
            ''' the index lookup in _RELA_RELARow both match on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column, with default 0, while the string columns default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE holds the text of the relation type. The setter in _RELA_RELARow copies the
            ''' key into it.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are left as they are by the
            ''' _RELA_RELATION setter, which writes only VALUEDB and VALUE and clears VALUE1 to
            ''' VALUE8.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is the relation type key. The setter compares it to decide whether anything
            ''' changes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is the first argument of the DirectedRelationText converter.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            ''' <summary>
            ''' RelationBidirectional in the view reads VALUE2 as a Boolean.
            ''' </summary>
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            ''' <summary>
            ''' DirectedRelationIcon pairs VALUE3 with "False".
            ''' </summary>
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            ''' <summary>
            ''' VALUE4 is the first argument of DirectedRelationIcon.
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
            ''' <summary>
            ''' The Equal flag reads VALUE5.
            ''' </summary>
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)
            ''' <summary>
            ''' The Up flag reads VALUE6.
            ''' </summary>
            Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing)
            ''' <summary>
            ''' The Down flag reads VALUE7.
            ''' </summary>
            Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7", Nothing)
            ''' <summary>
            ''' The Directed flag reads VALUE8.
            ''' </summary>
            Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8", Nothing)

            ''' <summary>
            ''' Clone calls this constructor. It gives the base class no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_RELATION")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables of _RELA_RELATable calls this constructor with its own table as
            ''' parentTable.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_RELATION", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built on the parameterless constructor. That constructor runs AddColumns
            ''' again, so the copy has the same columns and ColFunction tags.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_RELATIONTable())
            End Function

            ''' <summary>
            ''' This adds the sixteen columns and tags VALUE1 to VALUE8 right after each one is
            ''' added.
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
                ' The ColFunction tags label each VALUEn. CreateColumns in this view refers to
                ' VALUE1 to VALUE8 directly, not through these tags.
                VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
                ' Each tag is written after its column's Add call, always under the key
                ' "ColFunction" in ExtendedProperties.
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
            ''' The primary key comes from RowIdentifier. When _RELA_RELARow creates the row, it
            ''' replaces this with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' This creates the typed relation type row. _RELA_RELARow adds it with AddRow once
            ''' both keys are set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' This must name the same class that NewRow creates.
                    Return GetType(_RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' SingleValue: _RELA_RELARow reads only the first row per REFPKEY.
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the relation type table. Each property casts _container to
            ''' _RELA_RELATIONTable and reads or writes one column.
            ''' </summary>
            Public Class _RELA_RELATIONRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_RELATIONTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast of _container throws InvalidCastException for a row held by
                        ' another table type. NewRow passes Me.
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' _RELA_RELARow sets REFPKEY to its own PKEY before the row is added.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property of this row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the text that DirectedRelationText can show.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the key that the Relation view column and the _RELA_RELATION property
                ''' both read.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE8 are cleared together by the _RELA_RELATION setter of
                ''' _RELA_RELARow.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE7Column, value)
                    End Set
                End Property

                Public Property VALUE8 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RELATIONTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RELATIONTable).VALUE8Column, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table holding the key of the left-hand record (VALUEDB) and its text (VALUE) for
        ''' one relation row.
        ''' </summary>
        Public Class _RELA_LEFTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The two key tables share one eight-column layout: PKEY, REFPKEY, IDX and five VALUE
            ''' columns, with no VALUEn extras.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the relation row this key belongs to.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE is the text read by LeftDescription and by one case of
            ''' DirectedRelatedDescription.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is the stored key, read by LeftPkey and by one case of DirectedRelatedPkey
            ''' and DirectedRelatedId.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Clone uses this constructor; it gives no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_LEFTPKEY")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables calls this constructor with the relation table as parent.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_LEFTPKEY", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone copies onto a fresh instance built by the protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_LEFTPKEYTable())
            End Function

            ''' <summary>
            ''' This adds eight columns and sets no ExtendedProperties tags. The _RELA_LEFTPKEY
            ''' setter therefore has no VALUEn column to clear for this table.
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

            ''' <summary>
            ''' The row gets RowIdentifier as its key. The _RELA_LEFTPKEY_Row getter replaces it
            ''' with a GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are _RELA_LEFTPKEYRow, matching RowType below.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(_RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is SingleValue, like each of the seven child tables of the relation
            ''' table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the left key table; each property casts _container to
            ''' _RELA_LEFTPKEYTable.
            ''' </summary>
            Public Class _RELA_LEFTPKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_LEFTPKEYTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY of the left key row is GUID text when _RELA_RELARow created the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The _RELA_LEFTPKEY setter compares this VALUEDB before it writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table holding the key of the right-hand record (VALUEDB) and its text (VALUE) for
        ''' one relation row.
        ''' </summary>
        Public Class _RELA_RIGHTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This table has the same layout as the left key table, column for column, so the
            ''' Directed* pairs can choose between them field by field.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' _RELA_RIGHTPKEY_Row matches REFPKEY against the PKEY of the relation row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' RightDescription in the view reads this VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' RightPkey in the view reads this VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Clone uses this constructor; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_RIGHTPKEY")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables of _RELA_RELATable calls this constructor with Me.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_RIGHTPKEY", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built on the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_RIGHTPKEYTable())
            End Function

            ''' <summary>
            ''' The columns are added in the same order as in the left key table.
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

            ''' <summary>
            ''' The key from RowIdentifier is replaced by a GUID when _RELA_RELARow creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are _RELA_RIGHTPKEYRow, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(_RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is SingleValue; _RELA_RELARow reads only the first row per REFPKEY.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the right key table; each property casts _container to
            ''' _RELA_RIGHTPKEYTable.
            ''' </summary>
            Public Class _RELA_RIGHTPKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_RIGHTPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The _RELA_RIGHTPKEY setter compares this VALUEDB before it writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Context of the right-hand record. VALUE1 (GALBETO) and VALUE2 (QMODE) are cleared by the
        ''' _RELA_RIGHTCONTEXT setter whenever VALUEDB changes.
        ''' </summary>
        Public Class _RELA_RIGHTCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The context tables have ten columns: the eight of the key tables plus VALUE1 and
            ''' VALUE2.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 and VALUE2 are the two extra columns that set the context tables apart from
            ''' the key tables.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Clone uses this constructor; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_RIGHTCONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables calls this constructor with the relation table.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_RIGHTCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy repeats AddColumns and so carries the same tags.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_RIGHTCONTEXTTable())
            End Function

            ''' <summary>
            ''' This adds ten columns; each tag is set right after its column is added.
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
                ' Any VALUEn column added here also has to be cleared by the _RELA_RIGHTCONTEXT
                ' setter.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                ' This uses the same ExtendedProperties key, "ColFunction", as the relation type
                ' table.
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' The key from RowIdentifier is replaced by a GUID in _RELA_RIGHTCONTEXT_Row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are _RELA_RIGHTCONTEXTRow, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(_RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is SingleValue, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the right context table; each property casts _container to
            ''' _RELA_RIGHTCONTEXTTable.
            ''' </summary>
            Public Class _RELA_RIGHTCONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_RIGHTCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' RightContext in the view reads this VALUEDB, and the _RELA_RIGHTCONTEXT setter
                ''' compares it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The _RELA_RIGHTCONTEXT setter clears VALUE1 together with VALUE2 on a key
                ''' change.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Context of the left-hand record. VALUE1 (GALBETO) and VALUE2 (QMODE) are cleared by the
        ''' _RELA_LEFTCONTEXT setter whenever VALUEDB changes.
        ''' </summary>
        Public Class _RELA_LEFTCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This table has the same ten-column layout as the right context table, so
            ''' DirectedRelatedContext can choose between the two VALUEDB columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 and VALUE2 are the extra columns that the _RELA_LEFTCONTEXT setter clears.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Clone uses this constructor; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_LEFTCONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables calls this constructor with the relation table.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_LEFTCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built on the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_LEFTCONTEXTTable())
            End Function

            ''' <summary>
            ''' The columns are added in the same order as in the right context table, with the same
            ''' two tags.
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
                ' Any VALUEn column added here also has to be cleared by the _RELA_LEFTCONTEXT
                ' setter.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' The key from RowIdentifier is replaced by a GUID in _RELA_LEFTCONTEXT_Row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are _RELA_LEFTCONTEXTRow, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(_RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is SingleValue, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the left context table; each property casts _container to
            ''' _RELA_LEFTCONTEXTTable.
            ''' </summary>
            Public Class _RELA_LEFTCONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_LEFTCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LeftContext in the view reads this VALUEDB, and the _RELA_LEFTCONTEXT setter
                ''' compares it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The _RELA_LEFTCONTEXT setter clears VALUE1 together with VALUE2 on a key change.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' User data child table. Besides the VALUE columns it has ID columns, which the
        ''' _RELA_USERDATZUIDBER setter never writes.
        ''' </summary>
        Public Class _RELA_USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each of the two user data tables has thirteen columns: PKEY, REFPKEY and IDX, then
            ''' five ID columns and five VALUE columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' The _RELA_USERDATZUIDBER_Row getter matches REFPKEY against the PKEY of the relation
            ''' row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID group mirrors the VALUE group name for name: ID, IDFIC, IDQMODE,
            ''' IDINFOCONDPARAM and IDDB.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' The _RELA_USERDATZUIDBER property reads and writes this VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Clone uses this constructor; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables calls this constructor with the relation table.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built on the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' This adds thirteen columns without any ExtendedProperties tags.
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
            ''' The key from RowIdentifier is replaced by a GUID in _RELA_USERDATZUIDBER_Row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are _RELA_USERDATZUIDBERRow, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(_RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is SingleValue, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the first user data table; each property casts _container
            ''' to _RELA_USERDATZUIDBERTable.
            ''' </summary>
            Public Class _RELA_USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' No view column or _RELA_RELARow property writes ID.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' No view column or _RELA_RELARow property writes IDDB, unlike VALUEDB.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The _RELA_USERDATZUIDBER setter compares this VALUEDB before writing it and
                ''' VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' User data child table with the same layout as _RELA_USERDATZUIDBERTable. The
        ''' _RELA_USERDATAENIDBER setter writes only VALUEDB and VALUE.
        ''' </summary>
        Public Class _RELA_USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This table has the same thirteen columns in the same order as
            ''' _RELA_USERDATZUIDBERTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' The _RELA_USERDATAENIDBER_Row getter matches REFPKEY against the PKEY of the
            ''' relation row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID columns are reached only through the typed row, not through _RELA_RELARow or
            ''' the view.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' The _RELA_USERDATAENIDBER property reads and writes this VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Clone uses this constructor; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_RELA_USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables calls this constructor with the relation table.
            ''' </summary>
            Public Sub New(parentTable As _RELA_RELAView._RELA_RELATable)
                MyBase.New("_RELA_USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built on the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELAView._RELA_USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' This adds thirteen columns without any ExtendedProperties tags.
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
            ''' The key from RowIdentifier is replaced by a GUID in _RELA_USERDATAENIDBER_Row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are _RELA_USERDATAENIDBERRow, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(_RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is SingleValue, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SingleValue
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the second user data table; each property casts _container
            ''' to _RELA_USERDATAENIDBERTable.
            ''' </summary>
            Public Class _RELA_USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As _RELA_RELAView._RELA_USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The _RELA_USERDATAENIDBER setter compares this VALUEDB before writing it and
                ''' VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Create all column objects
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The tables are fetched by name, and each name must match the one its table passes to
            ' MyBase.New. Under Option Strict Off the result converts implicitly, and a table of
            ' another type fails here with InvalidCastException. The lines below mix typed column
            ' fields with Table.Column("table", "column") strings, so renaming a table or a column
            ' means updating both forms.
            Dim relationTable As _RELA_RELATIONTable = Me._tables.Value("_RELA_RELATION")
            ' The local shares its name with its type. _RELA_RELATable.BACKWARDColumn and
            ' _RELA_RELATable.BEZEICHNUNGColumn below therefore read the fields of this instance.
            Dim _RELA_RELATable As _RELA_RELATable = Me._tables.Value("_RELA_RELA")
            ' The key tables are fetched typed so that LeftPkey, RightPkey and the two description
            ' columns can use their column fields.
            Dim _RELA_LEFTPKEYTable As _RELA_LEFTPKEYTable = Me._tables.Value("_RELA_LEFTPKEY")
            Dim _RELA_RIGHTPKEYTable As _RELA_RIGHTPKEYTable = Me._tables.Value("_RELA_RIGHTPKEY")
            Dim _RELA_RIGHTCONTEXTTable As _RELA_RIGHTCONTEXTTable = Me._tables.Value("_RELA_RIGHTCONTEXT")
            ' The two user data tables are not fetched here, because no view column reads them.
            Dim _RELA_LEFTCONTEXTTable As _RELA_LEFTCONTEXTTable = Me._tables.Value("_RELA_LEFTCONTEXT")

            ' Relation shows the stored key (VALUEDB) of the relation type. Its text lives in
            ' VALUE and reaches the view through DirectedRelationText.
            Me._RelationColumn = New ModelColumn(Of String, String)("Relation", relationTable.VALUEDBColumn, Nothing, Nothing)

            ' The field and Columns hold the same column object, so the public RelationColumn
            ' property returns exactly what was added.
            Columns.Add(Me._RelationColumn)

            ' Every Directed* column takes BACKWARD of the relation row as its source. The
            ' converter gets the left-hand column as its first argument, plus one pair that ties
            ' the BACKWARD text "False" to the right-hand column. Left and right must be paired
            ' the same way in all Directed* columns, so the related key, its context and its
            ' description always come from the same side.
            Me._DirectedRelatedContextColumn = New ModelColumn(Of Object, String) _
                ("DirectedRelatedContext", _RELA_RELATable.BACKWARDColumn, New SelectCaseConverter(Of String) _
                (Table.Column("_RELA_LEFTCONTEXT", "VALUEDB"), _
                New System.Collections.Generic.KeyValuePair(Of ModelColumn, String)() _
                {New System.Collections.Generic.KeyValuePair(Of ModelColumn, String) _
                 (Table.Column("_RELA_RIGHTCONTEXT", "VALUEDB"), "False")}), False)
            ' Take a relation row with BACKWARD "False": the pair matches, and the value comes
            ' from VALUEDB of the right context row. With BACKWARD "True" the single pair does not
            ' match, and the first argument, the left context VALUEDB, applies.
            Columns.Add(Me._DirectedRelatedContextColumn)

            ' The key tables are paired the same way as the context tables in
            ' DirectedRelatedContext, so key and context of the related record stay on one side.
            Me._DirectedRelatedPkeyColumn = New ModelColumn(Of Object, String) _
                ("DirectedRelatedPkey", _RELA_RELATable.BACKWARDColumn, New SelectCaseConverter(Of String) _
                (Table.Column("_RELA_LEFTPKEY", "VALUEDB"), _
                New System.Collections.Generic.KeyValuePair(Of ModelColumn, String)() _
                {New System.Collections.Generic.KeyValuePair(Of ModelColumn, String) _
                 (Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")}), False)
            ' The added column is the one the DirectedRelatedPkey property of the row view reads
            ' through DirectedRelatedPkeyColumn.
            Columns.Add(Me._DirectedRelatedPkeyColumn)

            ' This uses exactly the same columns and case as DirectedRelatedPkey, so both columns
            ' give the same value for any row.
            Me._DirectedRelatedIdColumn = New ModelColumn(Of Object, String) _
                ("DirectedRelatedId", _RELA_RELATable.BACKWARDColumn, New SelectCaseConverter(Of String) _
                (Table.Column("_RELA_LEFTPKEY", "VALUEDB"), _
                New System.Collections.Generic.KeyValuePair(Of ModelColumn, String)() _
                {New System.Collections.Generic.KeyValuePair(Of ModelColumn, String) _
                 (Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")}), False)
            ' DirectedRelatedId is a second view column with its own name over the same selection.
            Columns.Add(Me._DirectedRelatedIdColumn)

            ' The text is taken from VALUE1 (tagged DESCBW) as the first argument, with VALUE
            ' paired to "False". Both come from the single _RELA_RELATION row, unlike the key and
            ' context columns, which choose between two tables.
            Me._DirectedRelationTextColumn = New ModelColumn(Of Object, String) _
                ("DirectedRelationText", _RELA_RELATable.BACKWARDColumn, New SelectCaseConverter(Of String) _
                (Table.Column("_RELA_RELATION", "VALUE1"), _
                New System.Collections.Generic.KeyValuePair(Of ModelColumn, String)() _
                {New System.Collections.Generic.KeyValuePair(Of ModelColumn, String) _
                 (Table.Column("_RELA_RELATION", "VALUE"), "False")}), False)
            ' With BACKWARD "False" this shows VALUE of the relation type row. Right after the
            ' _RELA_RELATION setter has run, VALUE holds the key itself and VALUE1 is cleared.
            Columns.Add(Me._DirectedRelationTextColumn)

            ' This reads VALUE of the key tables, not VALUEDB. The key setters fill VALUE with the
            ' raw key, so this shows the key itself until VALUE is given another text.
            Me._DirectedRelatedDescriptionColumn = New ModelColumn(Of Object, String) _
                ("DirectedRelatedDescription", _RELA_RELATable.BACKWARDColumn, New SelectCaseConverter(Of String) _
                (Table.Column("_RELA_LEFTPKEY", "VALUE"), _
                New System.Collections.Generic.KeyValuePair(Of ModelColumn, String)() _
                {New System.Collections.Generic.KeyValuePair(Of ModelColumn, String) _
                 (Table.Column("_RELA_RIGHTPKEY", "VALUE"), "False")}), False)
            ' The pairing of sides matches DirectedRelatedPkey, so the description and the key
            ' come from the same key table.
            Columns.Add(Me._DirectedRelatedDescriptionColumn)

            ' This is the BACKWARD string exactly as stored. The pairs in the Directed* columns
            ' are keyed on the text "False", so a value stored in another spelling does not match
            ' that pair.
            Me._BackwardColumn = New ModelColumn(Of String, String)("Backward", _RELA_RELATable.BACKWARDColumn, Nothing, False)

            ' The column default passed here is False, while the converter is Nothing.
            Columns.Add(Me._BackwardColumn)

            ' VALUE4 (tagged ICOREV) is the first argument, with VALUE3 (tagged ICOIDX) paired to
            ' "False". This is the same order as the text column above, which uses VALUE1 first
            ' and VALUE for "False".
            Me._DirectedRelationIconColumn = New ModelColumn(Of Object, String) _
                ("DirectedRelationIcon", _RELA_RELATable.BACKWARDColumn, New SelectCaseConverter(Of String) _
                (Table.Column("_RELA_RELATION", "VALUE4"), _
                New System.Collections.Generic.KeyValuePair(Of ModelColumn, String)() _
                {New System.Collections.Generic.KeyValuePair(Of ModelColumn, String) _
                 (Table.Column("_RELA_RELATION", "VALUE3"), "False")}), False)
            ' Both icon columns are among those the _RELA_RELATION setter clears on a key change.
            Columns.Add(Me._DirectedRelationIconColumn)

            ' LeftPkey, RightPkey and the description and context columns below bind to one side
            ' directly and ignore BACKWARD.
            Me._LeftPkeyColumn = New ModelColumn(Of String, String)("LeftPkey", _RELA_LEFTPKEYTable.VALUEDBColumn, Nothing, Nothing)

            ' This column reads VALUEDB of the left key table whatever BACKWARD holds.
            Columns.Add(Me._LeftPkeyColumn)

            ' This column reads VALUEDB of the right key table whatever BACKWARD holds.
            Me._RightPkeyColumn = New ModelColumn(Of String, String)("RightPkey", _RELA_RIGHTPKEYTable.VALUEDBColumn, Nothing, Nothing)

            Columns.Add(Me._RightPkeyColumn)

            ' LeftDescription reads VALUE, the field that the _RELA_LEFTPKEY setter overwrites on
            ' each key change.
            Me._LeftDescriptionColumn = New ModelColumn(Of String, String)("LeftDescription", _RELA_LEFTPKEYTable.VALUEColumn, Nothing, Nothing)

            Columns.Add(Me._LeftDescriptionColumn)

            ' RightDescription reads VALUE, the field that the _RELA_RIGHTPKEY setter overwrites
            ' on each key change.
            Me._RightDescriptionColumn = New ModelColumn(Of String, String)("RightDescription", _RELA_RIGHTPKEYTable.VALUEColumn, Nothing, Nothing)

            Columns.Add(Me._RightDescriptionColumn)

            ' RightContext reads VALUEDB of the right context table; its VALUE1 and VALUE2 are not
            ' exposed here.
            Me._RightContextColumn = New ModelColumn(Of String, String)("RightContext", _RELA_RIGHTCONTEXTTable.VALUEDBColumn, Nothing, Nothing)

            Columns.Add(Me._RightContextColumn)

            ' LeftContext reads VALUEDB of the left context table; its VALUE1 and VALUE2 are not
            ' exposed here.
            Me._LeftContextColumn = New ModelColumn(Of String, String)("LeftContext", _RELA_LEFTCONTEXTTable.VALUEDBColumn, Nothing, Nothing)

            Columns.Add(Me._LeftContextColumn)

            ' RelationDescription reads BEZEICHNUNG of the relation row itself, not a child table,
            ' so it needs no child row.
            Me._RelationDescriptionColumn = New ModelColumn(Of String, String)("RelationDescription", _RELA_RELATable.BEZEICHNUNGColumn, Nothing, Nothing)

            ' RelationDescription is added after the six left and right columns and before the
            ' five flags.
            Columns.Add(Me._RelationDescriptionColumn)

            ' The flags read the strings in VALUE5, VALUE2, VALUE6, VALUE7 and VALUE8 of the
            ' relation row through StringBooleanConverter, and False is passed as each column's
            ' default. These are the columns the _RELA_RELATION setter clears when the relation
            ' key changes.
            Me._EqualColumn = New ModelColumn(Of Boolean, String)("Equal", relationTable.VALUE5Column, New StringBooleanConverter, False)

            ' A fresh relation type row has no stored text in VALUE5 yet, so what Equal shows then
            ' rests on the converter and the default False.
            Columns.Add(Me._EqualColumn)

            ' VALUE2 is the column tagged BIDI.
            Me._RelationBidirectionalColumn = New ModelColumn(Of Boolean, String)("RelationBidirectional", relationTable.VALUE2Column, New StringBooleanConverter, False)

            ' RelationBidirectional is the second of the five flags, over VALUE2.
            Columns.Add(Me._RelationBidirectionalColumn)

            ' VALUE6, VALUE7 and VALUE8 are the columns tagged UP, DOWN and DIRECT.
            Me._UpColumn = New ModelColumn(Of Boolean, String)("Up", relationTable.VALUE6Column, New StringBooleanConverter, False)

            ' Up is over VALUE6, the column tagged UP.
            Columns.Add(Me._UpColumn)

            Me._DownColumn = New ModelColumn(Of Boolean, String)("Down", relationTable.VALUE7Column, New StringBooleanConverter, False)

            ' Down is over VALUE7, the column tagged DOWN.
            Columns.Add(Me._DownColumn)

            Me._DirectedColumn = New ModelColumn(Of Boolean, String)("Directed", relationTable.VALUE8Column, New StringBooleanConverter, False)

            ' Directed is added last, so it is the twentieth column in this method, after the
            ' Relation column and the nineteen others.
            Columns.Add(Me._DirectedColumn)

        End Sub

        Public ReadOnly Property RelationColumn As ModelColumn(Of String, String)
            Get
                Return Me._RelationColumn
            End Get
        End Property

        ''' <summary>
        ''' The DirectedRelatedContext property of _RELA_RELARowView reads this through a cast of
        ''' its container.
        ''' </summary>
        Public ReadOnly Property DirectedRelatedContextColumn As ModelColumn(Of Object, String)
            Get
                Return Me._DirectedRelatedContextColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelatedPkeyColumn As ModelColumn(Of Object, String)
            Get
                Return Me._DirectedRelatedPkeyColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelatedIdColumn As ModelColumn(Of Object, String)
            Get
                Return Me._DirectedRelatedIdColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelationTextColumn As ModelColumn(Of Object, String)
            Get
                Return Me._DirectedRelationTextColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelatedDescriptionColumn As ModelColumn(Of Object, String)
            Get
                Return Me._DirectedRelatedDescriptionColumn
            End Get
        End Property

        ''' <summary>
        ''' The Backward property of the row view reads and writes BACKWARD of the relation row
        ''' through this column.
        ''' </summary>
        Public ReadOnly Property BackwardColumn As ModelColumn(Of String, String)
            Get
                Return Me._BackwardColumn
            End Get
        End Property

        Public ReadOnly Property DirectedRelationIconColumn As ModelColumn(Of Object, String)
            Get
                Return Me._DirectedRelationIconColumn
            End Get
        End Property

        Public ReadOnly Property LeftPkeyColumn As ModelColumn(Of String, String)
            Get
                Return Me._LeftPkeyColumn
            End Get
        End Property

        Public ReadOnly Property RightPkeyColumn As ModelColumn(Of String, String)
            Get
                Return Me._RightPkeyColumn
            End Get
        End Property

        Public ReadOnly Property LeftDescriptionColumn As ModelColumn(Of String, String)
            Get
                Return Me._LeftDescriptionColumn
            End Get
        End Property

        Public ReadOnly Property RightDescriptionColumn As ModelColumn(Of String, String)
            Get
                Return Me._RightDescriptionColumn
            End Get
        End Property

        Public ReadOnly Property RightContextColumn As ModelColumn(Of String, String)
            Get
                Return Me._RightContextColumn
            End Get
        End Property

        Public ReadOnly Property LeftContextColumn As ModelColumn(Of String, String)
            Get
                Return Me._LeftContextColumn
            End Get
        End Property

        ''' <summary>
        ''' The RelationDescription property of the row view uses this to reach BEZEICHNUNG.
        ''' </summary>
        Public ReadOnly Property RelationDescriptionColumn As ModelColumn(Of String, String)
            Get
                Return Me._RelationDescriptionColumn
            End Get
        End Property

        Public ReadOnly Property EqualColumn As ModelColumn(Of Boolean, String)
            Get
                Return Me._EqualColumn
            End Get
        End Property

        Public ReadOnly Property RelationBidirectionalColumn As ModelColumn(Of Boolean, String)
            Get
                Return Me._RelationBidirectionalColumn
            End Get
        End Property

        Public ReadOnly Property UpColumn As ModelColumn(Of Boolean, String)
            Get
                Return Me._UpColumn
            End Get
        End Property

        Public ReadOnly Property DownColumn As ModelColumn(Of Boolean, String)
            Get
                Return Me._DownColumn
            End Get
        End Property

        Public ReadOnly Property DirectedColumn As ModelColumn(Of Boolean, String)
            Get
                Return Me._DirectedColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException for any inner row that is not a _RELA_RELARow, so
        ''' this view only wraps rows of _RELA_RELATable.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' The row view gets Me as its container together with the table row. The row view's
            ' properties rely on that when they cast Me._container to _RELA_RELAView.
            Return New _RELA_RELARowView(Me, DirectCast(innerRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' This must name the class that NewRow(innerRow) creates.
                Return GetType(_RELA_RELARowView)
            End Get
        End Property

        Partial Public Class _RELA_RELARowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The row properties read and write through the view's columns. The definitions in
            ''' CreateColumns decide which child field each property reaches.
            ''' </summary>
            <DisplayName("Relation")> _
            Public Property Relation As String
                Get
                    ' This reads VALUEDB of the relation type row through RelationColumn, so it
                    ' shows the key rather than its text.
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).RelationColumn)
                End Get
                Set(value As String)
                    ' This writes through the view column bound to VALUEDB of _RELA_RELATION. It
                    ' does not go through the _RELA_RELATION property of _RELA_RELARow, whose
                    ' setter also resets VALUE and VALUE1 to VALUE8.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).RelationColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Directed* properties are typed Object. Their value comes from the side that the
            ''' BACKWARD case picks in CreateColumns.
            ''' </summary>
            <DisplayName("DirectedRelatedContext")> _
            Public Property DirectedRelatedContext As Object
                Get
                    ' The value comes through the converter of DirectedRelatedContextColumn, which
                    ' reads the context side chosen by BACKWARD.
                    Return [Get](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedContextColumn)
                End Get
                Set(value As Object)
                    ' A write goes to DirectedRelatedContextColumn with its converter, and how it
                    ' is routed is up to that column.
                    [Set](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedContextColumn, value)
                End Set
            End Property

            <DisplayName("DirectedRelatedPkey")> _
            Public Property DirectedRelatedPkey As Object
                Get
                    Return [Get](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedPkeyColumn)
                End Get
                Set(value As Object)
                    ' A write goes through DirectedRelatedPkeyColumn and not through
                    ' _RELA_LEFTPKEY or _RELA_RIGHTPKEY of the table row.
                    [Set](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedPkeyColumn, value)
                End Set
            End Property

            <DisplayName("DirectedRelatedId")> _
            Public Property DirectedRelatedId As Object
                Get
                    Return [Get](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedIdColumn)
                End Get
                Set(value As Object)
                    ' A write goes through its own column, DirectedRelatedIdColumn, even though
                    ' that column is defined like DirectedRelatedPkeyColumn.
                    [Set](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedIdColumn, value)
                End Set
            End Property

            <DisplayName("DirectedRelationText")> _
            Public Property DirectedRelationText As Object
                Get
                    Return [Get](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationTextColumn)
                End Get
                Set(value As Object)
                    ' A write goes through DirectedRelationTextColumn, whose two choices both lie
                    ' in the relation type row.
                    [Set](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationTextColumn, value)
                End Set
            End Property

            <DisplayName("DirectedRelatedDescription")> _
            Public Property DirectedRelatedDescription As Object
                Get
                    Return [Get](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedDescriptionColumn)
                End Get
                Set(value As Object)
                    ' A write goes through DirectedRelatedDescriptionColumn, whose choices are
                    ' VALUE of the two key tables.
                    [Set](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelatedDescriptionColumn, value)
                End Set
            End Property

            <DisplayName("Backward")> _
            Public Property Backward As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).BackwardColumn)
                End Get
                Set(value As String)
                    ' Writing BACKWARD changes the side that every Directed* property reads from
                    ' at once.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).BackwardColumn, value)
                End Set
            End Property

            <DisplayName("DirectedRelationIcon")> _
            Public Property DirectedRelationIcon As Object
                Get
                    Return [Get](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationIconColumn)
                End Get
                Set(value As Object)
                    ' A write goes through DirectedRelationIconColumn, whose choices are VALUE4
                    ' and VALUE3 of the relation type row.
                    [Set](Of Object)(DirectCast(Me._container, _RELA_RELAView).DirectedRelationIconColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' LeftPkey and RightPkey reach VALUEDB of the key tables directly, whatever BACKWARD
            ''' holds.
            ''' </summary>
            <DisplayName("LeftPkey")> _
            Public Property LeftPkey As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).LeftPkeyColumn)
                End Get
                Set(value As String)
                    ' This does not go through _RELA_LEFTPKEY of the table row, whose setter also
                    ' copies the key into VALUE.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).LeftPkeyColumn, value)
                End Set
            End Property

            <DisplayName("RightPkey")> _
            Public Property RightPkey As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).RightPkeyColumn)
                End Get
                Set(value As String)
                    ' This does not go through _RELA_RIGHTPKEY of the table row, whose setter also
                    ' copies the key into VALUE.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).RightPkeyColumn, value)
                End Set
            End Property

            <DisplayName("LeftDescription")> _
            Public Property LeftDescription As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).LeftDescriptionColumn)
                End Get
                Set(value As String)
                    ' This writes VALUE of the left key row, which the _RELA_LEFTPKEY setter
                    ' overwrites on the next change of the key.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).LeftDescriptionColumn, value)
                End Set
            End Property

            <DisplayName("RightDescription")> _
            Public Property RightDescription As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).RightDescriptionColumn)
                End Get
                Set(value As String)
                    ' This writes VALUE of the right key row, which the _RELA_RIGHTPKEY setter
                    ' overwrites on the next change of the key.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).RightDescriptionColumn, value)
                End Set
            End Property

            <DisplayName("RightContext")> _
            Public Property RightContext As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).RightContextColumn)
                End Get
                Set(value As String)
                    ' This does not go through _RELA_RIGHTCONTEXT of the table row, whose setter
                    ' also clears VALUE1 and VALUE2.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).RightContextColumn, value)
                End Set
            End Property

            <DisplayName("LeftContext")> _
            Public Property LeftContext As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).LeftContextColumn)
                End Get
                Set(value As String)
                    ' This does not go through _RELA_LEFTCONTEXT of the table row, whose setter
                    ' also clears VALUE1 and VALUE2.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).LeftContextColumn, value)
                End Set
            End Property

            <DisplayName("RelationDescription")> _
            Public Property RelationDescription As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, _RELA_RELAView).RelationDescriptionColumn)
                End Get
                Set(value As String)
                    ' This writes BEZEICHNUNG of the relation row itself.
                    [Set](Of String)(DirectCast(Me._container, _RELA_RELAView).RelationDescriptionColumn, value)
                End Set
            End Property

            <DisplayName("")> _
            Public Property Equal As Boolean
                Get
                    ' Equal and the flags after it read and write through StringBooleanConverter
                    ' on the string VALUEn columns of the relation row.
                    Return [Get](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).EqualColumn)
                End Get
                Set(value As Boolean)
                    [Set](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).EqualColumn, value)
                End Set
            End Property

            <DisplayName("")> _
            Public Property RelationBidirectional As Boolean
                Get
                    Return [Get](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).RelationBidirectionalColumn)
                End Get
                Set(value As Boolean)
                    ' RelationBidirectional writes VALUE2 of the relation type row, which the
                    ' _RELA_RELATION setter clears on a key change.
                    [Set](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).RelationBidirectionalColumn, value)
                End Set
            End Property

            <DisplayName("")> _
            Public Property Up As Boolean
                Get
                    Return [Get](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).UpColumn)
                End Get
                Set(value As Boolean)
                    ' Up writes VALUE6 of the relation type row; Down and Directed are not
                    ' touched.
                    [Set](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).UpColumn, value)
                End Set
            End Property

            <DisplayName("")> _
            Public Property Down As Boolean
                Get
                    Return [Get](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).DownColumn)
                End Get
                Set(value As Boolean)
                    ' Down writes VALUE7 of the relation type row; Up and Directed are not
                    ' touched.
                    [Set](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).DownColumn, value)
                End Set
            End Property

            <DisplayName("")> _
            Public Property Directed As Boolean
                Get
                    Return [Get](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).DirectedColumn)
                End Get
                Set(value As Boolean)
                    ' Setting Directed does not change BACKWARD, so the Directed* properties keep
                    ' reading the same side.
                    [Set](Of Boolean)(DirectCast(Me._container, _RELA_RELAView).DirectedColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
