Option Explicit On 
Option Strict On

Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections.Generic
Imports BaseTypes = PO7DataClassLibrary.BaseTypes

Namespace BaseTypes.P6.TALA

    Public Partial Class BV_ZHLABWBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Unparented view over the whole container table; CreateView uses it when no parent row is
        ''' given. Every constructor passes the same view name, "TALA_BV_ZHLABWBER".
        ''' </summary>
        Public Sub New(ByVal mt As BV_ZHLABWBERTable)
            ' The view name is a string literal repeated in each of the five constructors; nothing
            ' shares it as a constant, so renaming the view means editing all five. This overload
            ' passes no parent row and no relation. mt is the container table whose rows this view
            ' wraps through NewRow.
            MyBase.New("TALA_BV_ZHLABWBER", mt)
        End Sub

        ''' <summary>
        ''' View of the container rows related to a TALA row view through relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
            ' Both arguments go to the base unchanged. No filtering happens in this class, so
            ' which container rows show up depends on relation and on the base view, not on any
            ' code here. CreateView picks this overload when the parent's runtime type is
            ' TALARowView.
            MyBase.New("TALA_BV_ZHLABWBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the constructor above, but takes the underlying TALA row instead of its view.
        ''' </summary>
        Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
            ' The cast in CreateView gives parentRow the static type TALARow. Overload resolution
            ' then picks this constructor instead of the TALARowView one above; apart from that
            ' parameter type the two are identical.
            MyBase.New("TALA_BV_ZHLABWBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The parent may also be a row view of this same type. relation decides which rows appear.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ZHLABWBERView.BV_ZHLABWBERRowView, ByVal relation As ModelRelation)
            ' CreateView reaches this overload for a BV_ZHLABWBERRowView parent. A view of this
            ' table can therefore be nested under a row view of the same table.
            MyBase.New("TALA_BV_ZHLABWBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the constructor above, but takes the underlying container row instead of its
        ''' view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow, ByVal relation As ModelRelation)
            ' Chosen for a raw BV_ZHLABWBERRow parent. Together the four parented constructors
            ' cover exactly the four parent types CreateView tests, so a new parent type needs
            ' both a constructor here and a branch there.
            MyBase.New("TALA_BV_ZHLABWBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flat columns, five per child table, each a ModelColumn(Of String, String)
        ''' over one child column. The _X fields stay Nothing until this has run, and the public
        ''' column properties and the row view accessors read those fields.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The keys into _tables are the names the child tables pass to their base constructors
            ' ("VONEL" and so on). Renaming a child table means changing it here, in
            ' CreateRelation and in the GetSafeChildTableProperties calls as well. DirectCast
            ' throws InvalidCastException if an entry has a different table type.
            Dim tableVONEL As VONELTable = DirectCast(_tables.Value("VONEL"), VONELTable)
            Dim tableBISEL As BISELTable = DirectCast(_tables.Value("BISEL"), BISELTable)
            Dim tableZHLABWBER As ZHLABWBERTable = DirectCast(_tables.Value("ZHLABWBER"), ZHLABWBERTable)
            Dim tableGEBSLEL As GEBSLELTable = DirectCast(_tables.Value("GEBSLEL"), GEBSLELTable)
            ' This is the last of the five lookups, and all of them run before the first column is
            ' built. A table of the wrong type therefore throws InvalidCastException while Columns
            ' is still untouched. If a lookup yields Nothing, DirectCast passes it through, and
            ' the failure shows up later as a NullReferenceException when that table's VALUEColumn
            ' is read.
            Dim tableGEBZAEL As GEBZAELTable = DirectCast(_tables.Value("GEBZAEL"), GEBZAELTable)

            ' The first argument is the flat column name: the child table name, an underscore,
            ' then the child column name. The second argument is the child column it reads and
            ' writes.
            _VONEL_VALUEColumn = New ModelColumn(Of String, String)("VONEL_VALUE", tableVONEL.VALUEColumn)
            ' The order of adding fixes the flat column order. The five VONEL columns take indexes
            ' 0 to 4, followed by BISEL, ZHLABWBER, GEBSLEL and GEBZAEL, 25 columns in all. Code
            ' that reads Columns by position depends on this sequence, so reordering these pairs
            ' changes what it gets.
            Columns.Add(_VONEL_VALUEColumn)

            ' Every child column has the same type, so pairing a flat name with the wrong table's
            ' column would still compile. Only the name prefix and the table variable keep each
            ' pair consistent: VONEL_VALUEFIC must read tableVONEL.VALUEFICColumn and nothing
            ' else.
            _VONEL_VALUEFICColumn = New ModelColumn(Of String, String)("VONEL_VALUEFIC", tableVONEL.VALUEFICColumn)
            Columns.Add(_VONEL_VALUEFICColumn)

            ' VALUEQMODE, VALUEFIC and VALUEINFOCONDPARAM have no accessor on the container row.
            ' In the view they are reachable only as these flat columns, and on the child rows
            ' through their own properties.
            _VONEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("VONEL_VALUEQMODE", tableVONEL.VALUEQMODEColumn)
            Columns.Add(_VONEL_VALUEQMODEColumn)

            ' Each child table has eight columns, but the view exposes five of them, in the same
            ' relative order as the child's AddColumns: VALUE, VALUEFIC, VALUEQMODE,
            ' VALUEINFOCONDPARAM, VALUEDB. The child's PKEY, REFPKEY and IDX get no flat column.
            _VONEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VONEL_VALUEINFOCONDPARAM", tableVONEL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VONEL_VALUEINFOCONDPARAMColumn)

            ' In every pair the field is assigned before Columns.Add. The public property
            ' therefore already returns the column by the time that column is in Columns.
            _VONEL_VALUEDBColumn = New ModelColumn(Of String, String)("VONEL_VALUEDB", tableVONEL.VALUEDBColumn)
            Columns.Add(_VONEL_VALUEDBColumn)

            ' The same five columns for BISEL, in the same order as for VONEL.
            _BISEL_VALUEColumn = New ModelColumn(Of String, String)("BISEL_VALUE", tableBISEL.VALUEColumn)
            ' BISEL_VALUE lands at index 5 of Columns, counting from zero, because the five VONEL
            ' columns were added first.
            Columns.Add(_BISEL_VALUEColumn)

            _BISEL_VALUEFICColumn = New ModelColumn(Of String, String)("BISEL_VALUEFIC", tableBISEL.VALUEFICColumn)
            Columns.Add(_BISEL_VALUEFICColumn)

            _BISEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BISEL_VALUEQMODE", tableBISEL.VALUEQMODEColumn)
            Columns.Add(_BISEL_VALUEQMODEColumn)

            _BISEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BISEL_VALUEINFOCONDPARAM", tableBISEL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BISEL_VALUEINFOCONDPARAMColumn)

            _BISEL_VALUEDBColumn = New ModelColumn(Of String, String)("BISEL_VALUEDB", tableBISEL.VALUEDBColumn)
            Columns.Add(_BISEL_VALUEDBColumn)

            ' The same five columns for ZHLABWBER.
            _ZHLABWBER_VALUEColumn = New ModelColumn(Of String, String)("ZHLABWBER_VALUE", tableZHLABWBER.VALUEColumn)
            ' ZHLABWBER_VALUE lands at index 10, since the ten VONEL and BISEL columns precede it.
            Columns.Add(_ZHLABWBER_VALUEColumn)

            _ZHLABWBER_VALUEFICColumn = New ModelColumn(Of String, String)("ZHLABWBER_VALUEFIC", tableZHLABWBER.VALUEFICColumn)
            Columns.Add(_ZHLABWBER_VALUEFICColumn)

            _ZHLABWBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZHLABWBER_VALUEQMODE", tableZHLABWBER.VALUEQMODEColumn)
            Columns.Add(_ZHLABWBER_VALUEQMODEColumn)

            _ZHLABWBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZHLABWBER_VALUEINFOCONDPARAM", tableZHLABWBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ZHLABWBER_VALUEINFOCONDPARAMColumn)

            _ZHLABWBER_VALUEDBColumn = New ModelColumn(Of String, String)("ZHLABWBER_VALUEDB", tableZHLABWBER.VALUEDBColumn)
            ' After this add, Columns holds 15 flat columns, indexes 0 to 14.
            Columns.Add(_ZHLABWBER_VALUEDBColumn)

            ' The same five columns for GEBSLEL.
            _GEBSLEL_VALUEColumn = New ModelColumn(Of String, String)("GEBSLEL_VALUE", tableGEBSLEL.VALUEColumn)
            ' GEBSLEL_VALUE lands at index 15, and GEBSLEL_VALUEDB below at index 19.
            Columns.Add(_GEBSLEL_VALUEColumn)

            _GEBSLEL_VALUEFICColumn = New ModelColumn(Of String, String)("GEBSLEL_VALUEFIC", tableGEBSLEL.VALUEFICColumn)
            Columns.Add(_GEBSLEL_VALUEFICColumn)

            _GEBSLEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBSLEL_VALUEQMODE", tableGEBSLEL.VALUEQMODEColumn)
            Columns.Add(_GEBSLEL_VALUEQMODEColumn)

            _GEBSLEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBSLEL_VALUEINFOCONDPARAM", tableGEBSLEL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_GEBSLEL_VALUEINFOCONDPARAMColumn)

            _GEBSLEL_VALUEDBColumn = New ModelColumn(Of String, String)("GEBSLEL_VALUEDB", tableGEBSLEL.VALUEDBColumn)
            Columns.Add(_GEBSLEL_VALUEDBColumn)

            ' The same five columns for GEBZAEL.
            _GEBZAEL_VALUEColumn = New ModelColumn(Of String, String)("GEBZAEL_VALUE", tableGEBZAEL.VALUEColumn)
            ' GEBZAEL_VALUE lands at index 20, and GEBZAEL_VALUEDB below is the last column, at
            ' index 24.
            Columns.Add(_GEBZAEL_VALUEColumn)

            _GEBZAEL_VALUEFICColumn = New ModelColumn(Of String, String)("GEBZAEL_VALUEFIC", tableGEBZAEL.VALUEFICColumn)
            Columns.Add(_GEBZAEL_VALUEFICColumn)

            _GEBZAEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBZAEL_VALUEQMODE", tableGEBZAEL.VALUEQMODEColumn)
            Columns.Add(_GEBZAEL_VALUEQMODEColumn)

            _GEBZAEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBZAEL_VALUEINFOCONDPARAM", tableGEBZAEL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_GEBZAEL_VALUEINFOCONDPARAMColumn)

            _GEBZAEL_VALUEDBColumn = New ModelColumn(Of String, String)("GEBZAEL_VALUEDB", tableGEBZAEL.VALUEDBColumn)
            Columns.Add(_GEBZAEL_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Assigned only in CreateColumns.
        ''' </summary>
        Protected _VONEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _VONEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VONEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VONEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VONEL_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The fields are Protected, so a subclass can read them. A subclass that overrides
        ''' CreateColumns without calling this base version must assign all 25 itself. Otherwise the
        ''' matching public properties, and the row view accessors that read them, get Nothing.
        ''' </summary>
        Protected _BISEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _BISEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BISEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BISEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BISEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZHLABWBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZHLABWBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZHLABWBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZHLABWBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ZHLABWBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GEBSLEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _GEBSLEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GEBSLEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GEBSLEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GEBSLEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GEBZAEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _GEBZAEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GEBZAEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GEBZAEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GEBZAEL_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Returns Nothing until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property VONEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VONEL_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Each property hands back its field directly, with no lazy creation. The row view
        ''' accessors in BV_ZHLABWBERRowView read these properties to pick the column they pass to
        ''' [Get] and [Set].
        ''' </summary>
        Public ReadOnly Property VONEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VONEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VONEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VONEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VONEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VONEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VONEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VONEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BISEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BISEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BISEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BISEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BISEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BISEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BISEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BISEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BISEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BISEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZHLABWBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLABWBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ZHLABWBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLABWBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZHLABWBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLABWBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ZHLABWBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLABWBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ZHLABWBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLABWBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property GEBSLEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBSLEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property GEBSLEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _GEBSLEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property GEBSLEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBSLEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property GEBSLEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _GEBSLEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property GEBSLEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _GEBSLEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAEL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAEL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAEL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAEL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAEL_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in the matching row view. innerRow must be a BV_ZHLABWBERRow, or
        ''' DirectCast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Rows of this view come from the container table, whose NewRow builds
            ' BV_ZHLABWBERRow, so the cast holds for those rows. The row view later reaches Me,
            ' passed as the first argument, as _container and casts it back to BV_ZHLABWBERView to
            ' find its flat columns.
            Return New BV_ZHLABWBERRowView(Me, DirectCast(innerRow, BV_ZHLABWBERTable.BV_ZHLABWBERRow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_ZHLABWBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Container table with one row per record, holding its key (PKEY), its parent's key
        ''' (REFPKEY) and IDX. The five values live in the child tables, which are keyed back to
        ''' PKEY.
        ''' </summary>
        Public Class BV_ZHLABWBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs instance field initializers right after MyBase.New and before the rest of
            ''' the constructor body. The columns therefore exist by the time AddColumns adds them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' NewRow and InitRow below assign only PKEY. A new container row's REFPKEY and IDX
            ''' therefore keep whatever starting value the base row gives them until a caller sets
            ''' them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Int32 column in the file. Every other column, whether in the
            ''' container, the child tables or the flat view, is String.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")

            ''' <summary>
            ''' Used only by Clone. Unlike the public constructor it creates no child tables and no
            ''' relations, so anything the clone needs beyond the three key columns must come from
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                ' This call passes no parent table. That is what sets a clone apart from a table
                ' built by the public constructor below.
                MyBase.New("BV_ZHLABWBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. AddColumns must put PKEY into Columns before CreateRelation looks
            ''' it up, and CreateChildTables must run before Column("VONEL", "REFPKEY") can resolve
            ''' the child column. InitClass runs last, once every relation exists.
            ''' </summary>
            Public Sub New(ByVal parentTable As TALAView.TALATable)
                ' parentTable goes only to the base constructor; this class keeps no field for it.
                MyBase.New("BV_ZHLABWBER", parentTable)

                AddColumns()
                CreateChildTables()

                ' Each relation links the container PKEY to a child table's REFPKEY. This is the
                ' same link the row getters maintain when they set REFPKEY = PKEY on new child
                ' rows.
                CreateRelation("BV_ZHLABWBER_VONEL", Columns.Column("PKEY"), Column("VONEL", "REFPKEY"), True)
                CreateRelation("BV_ZHLABWBER_BISEL", Columns.Column("PKEY"), Column("BISEL", "REFPKEY"), True)
                ' The name BV_ZHLABWBER_ZHLABWBER joins the container name and the child name
                ' ZHLABWBER. Like the other four, this relation links the container's PKEY to the
                ' child's REFPKEY; it does not link the table to itself.
                CreateRelation("BV_ZHLABWBER_ZHLABWBER", Columns.Column("PKEY"), Column("ZHLABWBER", "REFPKEY"), True)
                CreateRelation("BV_ZHLABWBER_GEBSLEL", Columns.Column("PKEY"), Column("GEBSLEL", "REFPKEY"), True)
                ' All five relations start at the same PKEY column, so one container row can own
                ' rows in all five child tables at once. The relation names follow one pattern:
                ' BV_ZHLABWBER_ plus the child table name.
                CreateRelation("BV_ZHLABWBER_GEBZAEL", Columns.Column("PKEY"), Column("GEBZAEL", "REFPKEY"), True)

                ' The protected constructor also ends with InitClass but builds no child tables or
                ' relations first, so InitClass runs in both states.
                InitClass()

            End Sub

            ''' <summary>
            ''' Built on the protected constructor, so the new table starts with only PKEY, REFPKEY
            ''' and IDX. Whatever else the clone carries comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new instance comes from the protected constructor. Before InitClone copies
                ' anything, its Columns already hold PKEY, REFPKEY and IDX in the same order as
                ' this table's. Clone returns whatever InitClone returns, with no further steps.
                Return InitClone(New BV_ZHLABWBERTable())
            End Function

            ''' <summary>
            ''' Adds PKEY, REFPKEY and IDX in that order. Each constructor calls it exactly once,
            ''' before anything looks up a column by name.
            ''' </summary>
            Protected Sub AddColumns()

                ' The instances added here are the ones held in the ReadOnly fields. The row
                ' properties can therefore pass PKEYColumn, REFPKEYColumn and IDXColumn straight
                ' to [Get] and [Set] with no lookup by name.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)

            End Sub

            ''' <summary>
            ''' The instances are not kept in fields. Each child constructor receives Me, and the
            ''' tables are later found only by name. An override must still create tables named
            ''' VONEL, BISEL, ZHLABWBER, GEBSLEL and GEBZAEL, because CreateRelation, CreateColumns
            ''' and the row getters all look them up by those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim childTable As New VONELTable(Me)
                Dim childTable1 As New BISELTable(Me)
                Dim childTable2 As New ZHLABWBERTable(Me)
                Dim childTable3 As New GEBSLELTable(Me)
                Dim childTable4 As New GEBZAELTable(Me)

            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. A Nothing parent
            ''' gives a view over the whole table and ignores parentRelation. Any type not listed
            ''' here goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                Dim result As ObroFen.Data.ModelView

                ' Nothing is tested first. TypeOf ... Is evaluates to False for Nothing, so
                ' without this branch a Nothing parent would fall through every test to the base
                ' call instead of getting the unparented view.
                If parentRow Is Nothing Then

                    result = New BV_ZHLABWBERView(Me)

                ElseIf TypeOf parentRow Is TALAView.TALARowView Then

                    ' Only the row's type is examined; parentRelation is handed to the view as
                    ' given. TypeOf also matches subclasses, so a class derived from TALARowView
                    ' takes this branch too, and the first matching branch wins.
                    result = New BV_ZHLABWBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)

                ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then

                    result = New BV_ZHLABWBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)

                ElseIf TypeOf parentRow Is BV_ZHLABWBERView.BV_ZHLABWBERRowView Then

                    ' The cast gives the argument the static type BV_ZHLABWBERRowView. That static
                    ' type, not the runtime one, selects which view constructor runs.
                    result = New BV_ZHLABWBERView(DirectCast(parentRow, BV_ZHLABWBERView.BV_ZHLABWBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow Then

                    result = New BV_ZHLABWBERView(DirectCast(parentRow, BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow), parentRelation)

                Else
                    ' Any other parent, such as a VONELRow from one of the child tables, matches
                    ' none of the tests above and goes to the base implementation.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result

            End Function

            ''' <summary>
            ''' The container row's primary key starts as its row identifier. Child rows take this
            ''' value into REFPKEY when the getters create them.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' With PKEY set to the row identifier, a new container row's key equals its
                ' RowIdentifier. The child getters copy this same value into each child's REFPKEY,
                ' so the links use the identifier unless PKEY is reassigned before any child row
                ' exists.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow builds the row and InitRow sets its key; this method does not call AddRow
                ' itself. The child getters show the pattern used for children: NewRow, then set
                ' both keys, then AddRow.
                Return InitRow(New BV_ZHLABWBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_ZHLABWBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Container marks this table as the parent of the five Data child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Container
                End Get
            End Property

            ''' <summary>
            ''' Row of the container table. Besides its own three columns it exposes each child
            ''' value as a pair: the stored value, such as VONEL reading VALUEDB, and its
            ''' description, such as VONEL_DESC reading VALUE.
            ''' </summary>
            Public Class BV_ZHLABWBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_ZHLABWBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows are found by this value. If it changes after child rows exist, those
                ''' rows still carry the old key in REFPKEY. The next getter call then finds nothing
                ''' and creates fresh, empty child rows.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The constructor accepts only a BV_ZHLABWBERTable, and every accessor
                        ' here casts _container back to that type to reach the typed column fields
                        ' on it.
                        Return [Get](DirectCast(_container, BV_ZHLABWBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BV_ZHLABWBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BV_ZHLABWBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BV_ZHLABWBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, BV_ZHLABWBERTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, BV_ZHLABWBERTable).IDXColumn, value)
                    End Set
                End Property

                Public ReadOnly Property VONEL_Row As VONELTable.VONELRow
                    Get
                        ' The child table is fetched by name on each call and is not cached. Every
                        ' read of VONEL, VONEL_DESC or VONEL_Row therefore repeats the name
                        ' lookup, the cast and the index query below.
                        Dim tableVONEL As VONELTable = DirectCast(GetSafeChildTableProperties("VONEL"), VONELTable)
                        Dim result As VONELTable.VONELRow

                        ' Looks up the child rows whose REFPKEY equals this row's PKEY through the
                        ' index on that column. Only the first match is used, so any further rows
                        ' with the same REFPKEY are never read or written through these
                        ' properties.
                        Dim rows As ModelRowCollection = tableVONEL.IndexContainer.GetIndex(tableVONEL.REFPKEYColumn).Rows(PKEY)

                        ' When no child row exists yet, reading this property creates and adds
                        ' one, so even a plain read of VONEL or VONEL_DESC changes the VONEL
                        ' table. Code that only wants to test whether a value is present has to
                        ' query the index itself instead of calling this getter.
                        If rows.Count <> 0 Then
                            ' rows(0) is cast to VONELRow. Rows built by VONELTable.NewRow are of
                            ' that type, including every row this getter adds.
                            result = DirectCast(rows(0), VONELTable.VONELRow)
                        Else
                            ' NewRow has already set the primary key to the row identifier through
                            ' InitRow. The next line replaces that key.
                            result = DirectCast(tableVONEL.NewRow, VONELTable.VONELRow)
                            ' The "N" format writes the GUID as 32 hex digits with no hyphens or
                            ' braces. The default "D" format gives 36 characters in 8-4-4-4-12
                            ' groups; "N" drops the four hyphens.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Both keys are set before AddRow, so the row enters the table already
                            ' linked to this parent. The next call then finds it through the index
                            ' instead of creating a second one.
                            result.REFPKEY = PKEY
                            ' IDX and the five value columns are not set before AddRow. The new
                            ' child row enters the table with only PKEY and REFPKEY filled in by
                            ' this getter, so VONEL and VONEL_DESC then return whatever a fresh
                            ' row holds.
                            tableVONEL.AddRow(result)
                        End If
                        ' The same row object is returned whether it was found or just created. A
                        ' caller can therefore write VALUEFIC and the other columns straight onto
                        ' it.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stored value of the VONEL child; the description is in VONEL_DESC. Reading goes
                ''' through VONEL_Row, so the first read on a row with no VONEL child adds one.
                ''' </summary>
                Public Property VONEL As String
                    Get
                        ' Reads VALUEDB, not VALUE. On a child row that the getter has just
                        ' created, this is whatever starting value the new row holds, because only
                        ' the two keys were set.
                        Return VONEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates VONEL_Row once. The compare and both writes therefore go
                        ' to the same child row, and the lookup, along with any row creation,
                        ' happens a single time per assignment.
                        With VONEL_Row
                            ' The compare guards both writes. Assigning a value equal to the
                            ' current VALUEDB leaves VALUE untouched, so a description that
                            ' differs from the stored value survives when the same value is
                            ' assigned again. Any real change overwrites the description with the
                            ' raw value.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' Example: VALUEDB is "10" and VALUE is "Ten". Assigning "10",
                                ' where the compare finds the two equal, writes nothing, and
                                ' VONEL_DESC still reads "Ten". Assigning "20" sets both columns
                                ' to "20", so VONEL_DESC reads "20" until something writes VALUE
                                ' again.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which the VONEL setter overwrites with the raw value on every
                ''' change. Apart from that setter, VALUE is written only through VONELRow.VALUE or
                ''' the flat VONEL_VALUE column.
                ''' </summary>
                Public ReadOnly Property VONEL_DESC As String
                    Get
                        Return VONEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create rules as VONEL_Row, for the BISEL child.
                ''' </summary>
                Public ReadOnly Property BISEL_Row As BISELTable.BISELRow
                    Get
                        Dim tableBISEL As BISELTable = DirectCast(GetSafeChildTableProperties("BISEL"), BISELTable)
                        Dim result As BISELTable.BISELRow

                        ' The index is taken on tableBISEL.REFPKEYColumn. That is the same column
                        ' object the new row's REFPKEY property writes a few lines below, so the
                        ' next call finds rows added here.
                        Dim rows As ModelRowCollection = tableBISEL.IndexContainer.GetIndex(tableBISEL.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), BISELTable.BISELRow)
                        Else
                            result = DirectCast(tableBISEL.NewRow, BISELTable.BISELRow)
                            ' Each new child row gets its own GUID. The BISEL child and the VONEL
                            ' child of one container row therefore hold different primary keys
                            ' while sharing one REFPKEY value.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            tableBISEL.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Same compare-then-write-both rule as VONEL, for BISEL.
                ''' </summary>
                Public Property BISEL As String
                    Get
                        Return BISEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With BISEL_Row
                            ' When the compare finds the stored BISEL value unchanged, neither
                            ' VALUEDB nor VALUE is written, so the assignment makes no [Set] call
                            ' at all.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property BISEL_DESC As String
                    Get
                        Return BISEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create rules as VONEL_Row, for the ZHLABWBER child.
                ''' </summary>
                Public ReadOnly Property ZHLABWBER_Row As ZHLABWBERTable.ZHLABWBERRow
                    Get
                        Dim tableZHLABWBER As ZHLABWBERTable = DirectCast(GetSafeChildTableProperties("ZHLABWBER"), ZHLABWBERTable)
                        Dim result As ZHLABWBERTable.ZHLABWBERRow

                        ' Example: container PKEY "P1" with two ZHLABWBER rows whose REFPKEY is
                        ' "P1". Count is 2 and rows(0) is returned, so ZHLABW and ZHLABW_DESC read
                        ' and write only that row. The other row is reachable only through the
                        ' child table.
                        Dim rows As ModelRowCollection = tableZHLABWBER.IndexContainer.GetIndex(tableZHLABWBER.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), ZHLABWBERTable.ZHLABWBERRow)
                        Else
                            result = DirectCast(tableZHLABWBER.NewRow, ZHLABWBERTable.ZHLABWBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            tableZHLABWBER.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the ZHLABWBER child row. The property name is shorter than the
                ''' table name, while the flat view columns use the full ZHLABWBER prefix.
                ''' </summary>
                Public Property ZHLABW As String
                    Get
                        ' This row has no property named ZHLABWBER. The value accessor for that
                        ' child is ZHLABW, and ZHLABWBER_Row is the one member here that carries
                        ' the full table name.
                        Return ZHLABWBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ZHLABWBER_Row
                            ' Same compare-then-write-both rule as VONEL.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property ZHLABW_DESC As String
                    Get
                        Return ZHLABWBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create rules as VONEL_Row, for the GEBSLEL child.
                ''' </summary>
                Public ReadOnly Property GEBSLEL_Row As GEBSLELTable.GEBSLELRow
                    Get
                        Dim tableGEBSLEL As GEBSLELTable = DirectCast(GetSafeChildTableProperties("GEBSLEL"), GEBSLELTable)
                        Dim result As GEBSLELTable.GEBSLELRow

                        Dim rows As ModelRowCollection = tableGEBSLEL.IndexContainer.GetIndex(tableGEBSLEL.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), GEBSLELTable.GEBSLELRow)
                        Else
                            ' GEBSLEL's InitRow has already set PKEY to the row identifier inside
                            ' NewRow. The GUID assigned next replaces it, so a GEBSLEL child
                            ' created here has a primary key different from its row identifier.
                            result = DirectCast(tableGEBSLEL.NewRow, GEBSLELTable.GEBSLELRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            tableGEBSLEL.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                Public Property GEBSLEL As String
                    Get
                        Return GEBSLEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With GEBSLEL_Row
                            ' Same compare-then-write-both rule as VONEL.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' Assigning the same value twice writes once: the second call
                                ' finds VALUEDB equal and returns without touching VALUE.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property GEBSLEL_DESC As String
                    Get
                        Return GEBSLEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create rules as VONEL_Row, for the GEBZAEL child.
                ''' </summary>
                Public ReadOnly Property GEBZAEL_Row As GEBZAELTable.GEBZAELRow
                    Get
                        Dim tableGEBZAEL As GEBZAELTable = DirectCast(GetSafeChildTableProperties("GEBZAEL"), GEBZAELTable)
                        Dim result As GEBZAELTable.GEBZAELRow

                        Dim rows As ModelRowCollection = tableGEBZAEL.IndexContainer.GetIndex(tableGEBZAEL.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), GEBZAELTable.GEBZAELRow)
                        Else
                            result = DirectCast(tableGEBZAEL.NewRow, GEBZAELTable.GEBZAELRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' After AddRow, the GEBZAEL table holds one more row even when the
                            ' caller only read GEBZAEL or GEBZAEL_DESC. Repeated reads add nothing
                            ' more, because the index now returns this row.
                            tableGEBZAEL.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                Public Property GEBZAEL As String
                    Get
                        Return GEBZAEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With GEBZAEL_Row
                            ' Same compare-then-write-both rule as VONEL.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' As in the other four setters, a change writes the same string
                                ' into VALUEDB and VALUE. Right after it, GEBZAEL and GEBZAEL_DESC
                                ' return equal values.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property GEBZAEL_DESC As String
                    Get
                        Return GEBZAEL_Row.VALUE
                    End Get
                End Property

            End Class

        End Class   'BV_ZHLABWBERTable

        ''' <summary>
        ''' Single-value child table for VONEL. VALUEDB holds the stored value and VALUE its
        ''' description. The container row links to it by REFPKEY and uses only the first row that
        ''' matches its PKEY.
        ''' </summary>
        Public Class VONELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These column objects belong to VONELTable alone. They share the names PKEY, REFPKEY
            ''' and IDX with the container's columns but are separate instances. The index lookup in
            ''' VONEL_Row uses VONELTable.REFPKEYColumn, not the container's column of the same
            ''' name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            ''' <summary>
            ''' VALUE holds the description that the container's VONEL_DESC returns, and VALUEDB the
            ''' stored value that VONEL returns. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are
            ''' read and written here only through VONELRow and the flat view columns.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. Creates the columns but attaches to no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VONEL")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to the container under the name "VONEL", which CreateRelation,
            ''' CreateColumns and VONEL_Row all use to find it.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ZHLABWBERView.BV_ZHLABWBERTable)
                MyBase.New("VONEL", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table whose Columns already hold all eight columns in
                ' AddColumns order.
                Return InitClone(New VONELTable())
            End Function

            Protected Sub AddColumns()

                ' REFPKEY is added under this name. The container's public constructor asks for it
                ' as Column("VONEL", "REFPKEY") when it builds the BV_ZHLABWBER_VONEL relation.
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
            ''' The primary key starts as the row identifier. When VONEL_Row creates the row, it
            ''' replaces that key with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VONELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VONELRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Every child table in this file returns Data here; only BV_ZHLABWBERTable
                    ' returns Container.
                    Return enumTableKind.Data
                End Get
            End Property

            ''' <summary>
            ''' The container row's VONEL setter writes VALUEDB and VALUE together. The setters here
            ''' write a single column each.
            ''' </summary>
            Public Class VONELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VONELTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, VONELTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, VONELTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Writing VALUE here changes only the description. VALUEDB, and with it the
                ''' container's VONEL value, stays as it was.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Writing VALUEDB here bypasses the container setter's compare and leaves VALUE
                ''' unchanged, so VONEL and VONEL_DESC can differ afterward.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, VONELTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VONELTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class   'VONELTable

        ''' <summary>
        ''' Same layout and rules as VONELTable, attached under the name "BISEL".
        ''' </summary>
        Public Class BISELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' BISELTable builds its own eight column instances. The BISEL flat columns in the view
            ''' therefore wrap these objects, not the identically named ones in VONELTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                ' The name "BISEL" given to the base is the key that the view's CreateColumns and
                ' the container's BISEL_Row use to find this table. The public constructor below
                ' passes the same literal.
                MyBase.New("BISEL")

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_ZHLABWBERView.BV_ZHLABWBERTable)
                MyBase.New("BISEL", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Like VONELTable.Clone, the copy starts from the protected constructor, with all
                ' eight columns and no parent container.
                Return InitClone(New BISELTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BISELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BISELRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            ''' <summary>
            ''' Eight properties, one per column, in AddColumns order. Each writes only its own
            ''' column; the paired update of VALUEDB and VALUE lives in the container's BISEL
            ''' setter, not here.
            ''' </summary>
            Public Class BISELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BISELTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX on a BISEL row is Int32, like the container's IDX. BISEL_Row does not assign
                ''' it when it creates the row.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, BISELTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, BISELTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, BISELTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BISELTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class   'BISELTable

        ''' <summary>
        ''' Same layout and rules as VONELTable, attached under the name "ZHLABWBER". The container
        ''' row exposes it as ZHLABW.
        ''' </summary>
        Public Class ZHLABWBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("ZHLABWBER")

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_ZHLABWBERView.BV_ZHLABWBERTable)
                ' Created third by CreateChildTables. Its relation is BV_ZHLABWBER_ZHLABWBER, and
                ' the container row reads its VALUEDB through ZHLABW.
                MyBase.New("ZHLABWBER", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZHLABWBERTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ZHLABWBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZHLABWBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            ''' <summary>
            ''' Reached from the container row through ZHLABWBER_Row, which returns the first row
            ''' whose REFPKEY equals the container's PKEY.
            ''' </summary>
            Public Class ZHLABWBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ZHLABWBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, ZHLABWBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by the container's ZHLABW_DESC and, in the view, by the flat column
                ''' ZHLABWBER_VALUE, which is captioned ZHLABWBER_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by the container's ZHLABW property, and written together with VALUE by that
                ''' property's setter when the compare reports a change.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, ZHLABWBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLABWBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class   'ZHLABWBERTable

        ''' <summary>
        ''' Same layout and rules as VONELTable, attached under the name "GEBSLEL".
        ''' </summary>
        Public Class GEBSLELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("GEBSLEL")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created fourth by CreateChildTables. The relation BV_ZHLABWBER_GEBSLEL then links
            ''' this table's REFPKEY to the container's PKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ZHLABWBERView.BV_ZHLABWBERTable)
                MyBase.New("GEBSLEL", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GEBSLELTable())
            End Function

            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                ' VALUEDB is the last of the eight columns. Its flat counterpart, GEBSLEL_VALUEDB,
                ' sits at index 19 of the view's 25 columns.
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GEBSLELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GEBSLELRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            ''' <summary>
            ''' The container reaches rows of this type through GEBSLEL_Row and exposes VALUEDB as
            ''' GEBSLEL and VALUE as GEBSLEL_DESC.
            ''' </summary>
            Public Class GEBSLELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GEBSLELTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, GEBSLELTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC has no counterpart on the container row. In this file it is reached
                ''' only through this property or the flat GEBSLEL_VALUEFIC column.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, GEBSLELTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBSLELTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class   'GEBSLELTable

        ''' <summary>
        ''' Same layout and rules as VONELTable, attached under the name "GEBZAEL".
        ''' </summary>
        Public Class GEBZAELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("GEBZAEL")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created last by CreateChildTables. Its five flat columns are the last in the view,
            ''' at indexes 20 to 24.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ZHLABWBERView.BV_ZHLABWBERTable)
                MyBase.New("GEBZAEL", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GEBZAELTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Called by the container's GEBZAEL_Row getter when no GEBZAEL row matches its PKEY;
            ''' the getter then sets both keys and adds the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GEBZAELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GEBZAELRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            Public Class GEBZAELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GEBZAELTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, GEBZAELTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Both GEBZAEL_DESC on the container and GEBZAEL_VALUE in the view read this
                ''' column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The container's GEBZAEL setter writes this column and VALUE together, but only
                ''' when the compare reports a change.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, GEBZAELTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GEBZAELTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class   'GEBZAELTable

        Partial Public Class BV_ZHLABWBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName gives VALUE the _DESC caption and VALUEDB the bare child name, matching
            ''' the container row's VONEL_DESC and VONEL properties. The middle three columns keep
            ''' their flat names.
            ''' </summary>
            <System.ComponentModel.DisplayName("VONEL_DESC")>
            Public Property VONEL_VALUE As String
                Get
                    ' _container must be a BV_ZHLABWBERView, or DirectCast throws
                    ' InvalidCastException. The same holds for every accessor in this class.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writing VONEL_VALUE changes only the child's VALUE, which is the
                    ' description. A later change made through the container's VONEL setter
                    ' overwrites it with the raw value.
                    [Set](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayNameAttribute changes only the caption that TypeDescriptor-based consumers,
            ''' such as data grids and property grids, show. Code, and bindings by property name,
            ''' still use VONEL_VALUEFIC.
            ''' </summary>
            <System.ComponentModel.DisplayName("VONEL_VALUEFIC")>
            Public Property VONEL_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VONEL_VALUEQMODE")>
            Public Property VONEL_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VONEL_VALUEINFOCONDPARAM")>
            Public Property VONEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing here sets only the mapped VALUEDB column. There is no compare and no copy
            ''' into VALUE, unlike BV_ZHLABWBERRow.VONEL, which writes both VALUEDB and VALUE
            ''' together.
            ''' </summary>
            <System.ComponentModel.DisplayName("VONEL")>
            Public Property VONEL_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).VONEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BISEL columns follow the same caption pattern as VONEL.
            ''' </summary>
            <System.ComponentModel.DisplayName("BISEL_DESC")>
            Public Property BISEL_VALUE As String
                Get
                    ' Writing here changes only the BISEL description. BISEL_VALUEDB, captioned
                    ' BISEL, keeps its value.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BISEL_VALUEFIC")>
            Public Property BISEL_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BISEL_VALUEQMODE")>
            Public Property BISEL_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BISEL_VALUEINFOCONDPARAM")>
            Public Property BISEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BISEL")>
            Public Property BISEL_VALUEDB As String
                Get
                    ' Same single-column write as VONEL_VALUEDB: a value set here leaves
                    ' BISEL_VALUE, captioned BISEL_DESC, at its old text.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).BISEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ZHLABWBER columns follow the same caption pattern.
            ''' </summary>
            <System.ComponentModel.DisplayName("ZHLABWBER_DESC")>
            Public Property ZHLABWBER_VALUE As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes the ZHLABWBER child's VALUE alone, with no compare and no change to
                    ' VALUEDB.
                    [Set](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZHLABWBER_VALUEFIC")>
            Public Property ZHLABWBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZHLABWBER_VALUEQMODE")>
            Public Property ZHLABWBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ZHLABWBER_VALUEINFOCONDPARAM")>
            Public Property ZHLABWBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The captions here are ZHLABWBER and ZHLABWBER_DESC, while the container row exposes
            ''' the same values as ZHLABW and ZHLABW_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("ZHLABWBER")>
            Public Property ZHLABWBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).ZHLABWBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' GEBSLEL columns follow the same caption pattern.
            ''' </summary>
            <System.ComponentModel.DisplayName("GEBSLEL_DESC")>
            Public Property GEBSLEL_VALUE As String
                Get
                    ' Captioned GEBSLEL_DESC. It reads the GEBSLEL child's VALUE through the flat
                    ' column that CreateColumns built for it.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBSLEL_VALUEFIC")>
            Public Property GEBSLEL_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBSLEL_VALUEQMODE")>
            Public Property GEBSLEL_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBSLEL_VALUEINFOCONDPARAM")>
            Public Property GEBSLEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBSLEL")>
            Public Property GEBSLEL_VALUEDB As String
                Get
                    ' Reads the same VALUEDB column as the container row's GEBSLEL property, but
                    ' through the view's flat column rather than through GEBSLEL_Row.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBSLEL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' GEBZAEL columns follow the same caption pattern.
            ''' </summary>
            <System.ComponentModel.DisplayName("GEBZAEL_DESC")>
            Public Property GEBZAEL_VALUE As String
                Get
                    ' Captioned GEBZAEL_DESC. Setting it leaves GEBZAEL_VALUEDB unchanged, so the
                    ' two captions can show different text.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBZAEL_VALUEFIC")>
            Public Property GEBZAEL_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBZAEL_VALUEQMODE")>
            Public Property GEBZAEL_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBZAEL_VALUEINFOCONDPARAM")>
            Public Property GEBZAEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("GEBZAEL")>
            Public Property GEBZAEL_VALUEDB As String
                Get
                    ' The last of the 25 accessors, matching the last column that CreateColumns
                    ' adds. Its setter writes VALUEDB only, like every VALUEDB accessor in this
                    ' class.
                    Return [Get](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BV_ZHLABWBERView).GEBZAEL_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
