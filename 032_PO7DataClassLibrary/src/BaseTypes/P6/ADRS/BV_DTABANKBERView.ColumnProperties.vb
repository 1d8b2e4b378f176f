' Exposes typed column accessors for a view and defines the nested table and row types behind that
' view. The view hands out sixty string column objects, in twelve groups of five. It wraps table
' rows in BV_DTABANKBERRowView objects. The nested table has three key columns, and its public
' constructor builds twelve child tables, each linked by its REFPKEY to this table's PKEY. The
' nested row turns each of the child tables DTABANKBEZBER, DTABANKSTRBER, DTABANKORTBER and
' DTABANKLANDBER into one string property, finding or creating the single child row that holds the
' value.
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS
    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each read-only column property returns its backing field unchanged. The properties come
        ''' in groups of five sharing one prefix, with plain, FIC, QMODE, INFOCONDPARAM and DB
        ''' suffixes. The twelve prefixes follow the same order as the child relations created in
        ''' the table constructor.
        ''' </summary>
        Public ReadOnly Property DTABANKBEZBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBEZBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBEZBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBEZBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBEZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBEZBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBEZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBEZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBEZBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBEZBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Second group, for the DTABANKSTRBER prefix, with the same five suffixes in the same
        ''' order as the first group.
        ''' </summary>
        Public ReadOnly Property DTABANKSTRBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKSTRBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKSTRBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKSTRBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKSTRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKSTRBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKSTRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKSTRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKSTRBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKSTRBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Third group, for the DTABANKORTBER prefix.
        ''' </summary>
        Public ReadOnly Property DTABANKORTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKORTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKORTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKORTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKORTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKORTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKORTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKORTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKORTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKORTBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Fourth group, for the DTABANKLANDBER prefix. This is the last prefix that also has a
        ''' typed value property on BV_DTABANKBERRow below.
        ''' </summary>
        Public ReadOnly Property DTABANKLANDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKLANDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKLANDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKLANDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKLANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKLANDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKLANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKLANDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKLANDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKLANDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The DTABANKBLZBER group and every group after it have column accessors here but no
        ''' matching typed property on the row class in this file.
        ''' </summary>
        Public ReadOnly Property DTABANKBLZBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBLZBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBLZBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBLZBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBLZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBLZBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBLZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBLZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKBLZBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKBLZBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKKTONRBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKKTONRBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKKTONRBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKKTONRBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKKTONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKKTONRBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKKTONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKKTONRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKKTONRBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKKTONRBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKWSLBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKWSLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKWSLBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKWSLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKWSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKWSLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKWSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKWSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTABANKWSLBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTABANKWSLBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The DTAZAHLARTBER, DTAWEISUNGBER and DTAKOSTVERBER groups follow, each with the same
        ''' five suffixes.
        ''' </summary>
        Public ReadOnly Property DTAZAHLARTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAZAHLARTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTAZAHLARTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTAZAHLARTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTAZAHLARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAZAHLARTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTAZAHLARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTAZAHLARTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTAZAHLARTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTAZAHLARTBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DTAWEISUNGBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAWEISUNGBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTAWEISUNGBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTAWEISUNGBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTAWEISUNGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAWEISUNGBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTAWEISUNGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTAWEISUNGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTAWEISUNGBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTAWEISUNGBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DTAKOSTVERBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAKOSTVERBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTAKOSTVERBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTAKOSTVERBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTAKOSTVERBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAKOSTVERBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTAKOSTVERBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTAKOSTVERBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTAKOSTVERBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTAKOSTVERBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The last two groups, DTAMNDNRBER and DTAMNDDTBER, match the last two relations created
        ''' in the table constructor.
        ''' </summary>
        Public ReadOnly Property DTAMNDNRBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDNRBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDNRBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDNRBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDNRBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDNRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDNRBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDNRBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDDTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDDTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDDTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDDTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDDTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDDTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DTAMNDDTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DTAMNDDTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in the view-level row type bound to this view. CType throws
        ''' InvalidCastException if innerRow is not a BV_DTABANKBERRow, so only rows from the nested
        ''' table may be passed in.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_DTABANKBERRowView(Me, CType(innerRow, BV_DTABANKBERTable.BV_DTABANKBERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type, matching what NewRow builds here; the nested table's own
        ''' RowType reports BV_DTABANKBERRow instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_DTABANKBERRowView)
            End Get
        End Property

        Partial Public Class BV_DTABANKBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the primary key with no default value. Every child relation in the public
            ''' constructor uses this column as its parent side, and the row accessors look children
            ''' up by its value.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' String column with a Nothing default and an empty filter list; the typed REFPKEY
            ''' property on the row reads and writes it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' Integer column defaulting to 0, exposed on the row as IDX.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. It adds the three columns and calls InitClass, but this path itself
            ''' creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                ' Passes only the table name, with no parent table, unlike the public constructor.
                MyBase.New("BV_DTABANKBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. Columns come first, then the child tables, then the relations,
            ''' because each CreateRelation call looks up a child column by table name and needs
            ''' that child table to exist. InitClass runs last, after the structure is complete.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("BV_DTABANKBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation pairs this table's PKEY with one child's REFPKEY. The row
                ' accessors below rely on the same pairing when they search a child index for this
                ' row's PKEY.
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKBEZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKBEZBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKSTRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKSTRBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKORTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKORTBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKLANDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKLANDBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKBLZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKBLZBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKKTONRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKKTONRBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTABANKWSLBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTABANKWSLBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTAZAHLARTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTAZAHLARTBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTAWEISUNGBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTAWEISUNGBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTAKOSTVERBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTAKOSTVERBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTAMNDNRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTAMNDNRBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_DTABANKBER_DTAMNDDTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("DTAMNDDTBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an instance through the protected constructor and lets InitClone fill it in
            ''' from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_DTABANKBERTable())
            End Function

            ''' <summary>
            ''' Both constructors call this first, so the three column fields are registered before
            ''' any relation or InitClass reads the column set.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Each child table constructor receives Me. Nothing here keeps the new objects: the
            ''' constructor's relation lookups and GetSafeChildTableProperties on the row later
            ''' reach the children by name through this table. An override that leaves out a child
            ''' would make the matching CreateRelation lookup in the public constructor fail to find
            ''' it.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As Object
                childTable = New DTABANKBEZBERTable(Me)
                childTable = New DTABANKSTRBERTable(Me)
                childTable = New DTABANKORTBERTable(Me)
                childTable = New DTABANKLANDBERTable(Me)
                childTable = New DTABANKBLZBERTable(Me)
                childTable = New DTABANKKTONRBERTable(Me)
                childTable = New DTABANKWSLBERTable(Me)
                childTable = New DTAZAHLARTBERTable(Me)
                childTable = New DTAWEISUNGBERTable(Me)
                childTable = New DTAKOSTVERBERTable(Me)
                childTable = New DTAMNDNRBERTable(Me)
                childTable = New DTAMNDDTBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow. With no parent row, the
            ''' view covers the whole table. With an address row or address row view, or with a row
            ''' or row view of this table, the view is bound to that row through parentRelation. Any
            ''' other row type falls back to the base implementation. For example, passing a
            ''' BV_DTABANKBERRow selects the overload that takes that row type.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New BV_DTABANKBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    view = New BV_DTABANKBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    view = New BV_DTABANKBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is BV_DTABANKBERRowView Then
                    view = New BV_DTABANKBERView(CType(parentRow, BV_DTABANKBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_DTABANKBERRow Then
                    view = New BV_DTABANKBERView(CType(parentRow, BV_DTABANKBERRow), parentRelation)
                Else
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so every row built by
            ''' NewRow has a key value before anything else touches it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the row and sets its key through InitRow. The child accessors on the row
            ''' follow a child table's NewRow with an explicit AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_DTABANKBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_DTABANKBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the enumTableKind member whose underlying value is 1.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return CType(1, PatConstants.enumTableKind)
                End Get
            End Property

            Partial Public Class BV_DTABANKBERRow
                Inherits ObroFen.Data.ModelRow
                ' MASTER-DETAIL
                ' MN-Relation
                '  --> See Extension part of this class : BV_DTABANKBERView
                '---------------------------------------------------------
                '** Auto-generated code **
                Public Sub New(ByVal table As BV_DTABANKBERTable)
                    MyBase.New(table)
                End Sub
                ' Typed values
                Public Property PKEY As String
                    Set(value As String)
                        ' Every typed property casts _container to this table type to reach the
                        ' shared column objects. The cast throws if the row belongs to a table of
                        ' another type.
                        Dim tbl As BV_DTABANKBERTable = CType(_container, BV_DTABANKBERTable)
                        [Set](tbl.PKEYColumn, value)
                    End Set
                    Get
                        Dim tbl As BV_DTABANKBERTable = CType(_container, BV_DTABANKBERTable)
                        Return [Get](tbl.PKEYColumn)
                    End Get
                End Property
                Public Property REFPKEY As String
                    Set(value As String)
                        Dim tbl As BV_DTABANKBERTable = CType(_container, BV_DTABANKBERTable)
                        [Set](tbl.REFPKEYColumn, value)
                    End Set
                    Get
                        Dim tbl As BV_DTABANKBERTable = CType(_container, BV_DTABANKBERTable)
                        Return [Get](tbl.REFPKEYColumn)
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the IDX column as an Integer through the same Set and Get
                ''' helpers as the string columns.
                ''' </summary>
                Public Property IDX As Integer
                    Set(value As Integer)
                        Dim tbl As BV_DTABANKBERTable = CType(_container, BV_DTABANKBERTable)
                        [Set](tbl.IDXColumn, value)
                    End Set
                    Get
                        Dim tbl As BV_DTABANKBERTable = CType(_container, BV_DTABANKBERTable)
                        Return [Get](tbl.IDXColumn)
                    End Get
                End Property
                ' Master-Rows (m:1-Relation)
                Public ReadOnly Property DTABANKBEZBER_Row As DTABANKBEZBERTable.DTABANKBEZBERRow
                    Get
                        ' Fetches the child table by the same name used in the table constructor's
                        ' relation and casts it to its concrete type.
                        Dim child_tbl As DTABANKBEZBERTable = CType(GetSafeChildTableProperties("DTABANKBEZBER"), DTABANKBEZBERTable)
                        ' Uses the child table's index on REFPKEY to collect every child row whose
                        ' REFPKEY equals this row's PKEY.
                        Dim result As ObroFen.Data.Collections.ModelRowCollection = child_tbl.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child_tbl.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

                        ' When no child row exists yet, the getter creates one, so even a read
                        ' changes the data. For example, a row with PKEY "A" and no child gets a
                        ' new child row whose REFPKEY is "A", and that child is added to the table
                        ' before it is returned.
                        If (result.Count = 0) Then
                            Dim row As DTABANKBEZBERTable.DTABANKBEZBERRow = CType(child_tbl.NewRow(), DTABANKBEZBERTable.DTABANKBEZBERRow)
                            ' The child key is a new GUID in format "N", which gives 32 hex digits
                            ' with no hyphens. It is assigned after the child table's NewRow has
                            ' run.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            child_tbl.AddRow(row)
                            Return row
                        Else
                            ' If several child rows share this REFPKEY, only the first row in the
                            ' index result is returned.
                            Return CType(result(0), DTABANKBEZBERTable.DTABANKBEZBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads the child's VALUEDB through the find-or-create accessor, so the first read
                ''' on a row without a child adds one.
                ''' </summary>
                Public Property DTABANKBEZ As String
                    Get
                        Return Me.DTABANKBEZBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As DTABANKBEZBERTable.DTABANKBEZBERRow = DTABANKBEZBER_Row
                        ' Writes only when the comparison reports a difference, and then sets
                        ' VALUEDB before VALUE so both hold the new value. For example, with
                        ' VALUEDB "x" and VALUE "y", setting "x" changes nothing and VALUE stays
                        ' "y", while setting "z" makes both "z".
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two match after a change made through
                ''' DTABANKBEZ, but can differ if VALUE is written by other means.
                ''' </summary>
                Public ReadOnly Property DTABANKBEZ_DESC As String
                    Get
                        Return Me.DTABANKBEZBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same find-or-create lookup as DTABANKBEZBER_Row, against the DTABANKSTRBER child
                ''' table and keyed by this row's PKEY.
                ''' </summary>
                Public ReadOnly Property DTABANKSTRBER_Row As DTABANKSTRBERTable.DTABANKSTRBERRow
                    Get
                        Dim child_tbl As DTABANKSTRBERTable = CType(GetSafeChildTableProperties("DTABANKSTRBER"), DTABANKSTRBERTable)
                        Dim result As ObroFen.Data.Collections.ModelRowCollection = child_tbl.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child_tbl.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

                        ' A missing child row is created with a fresh GUID key and this row's PKEY
                        ' as REFPKEY, then added before it is returned.
                        If (result.Count = 0) Then
                            Dim row As DTABANKSTRBERTable.DTABANKSTRBERRow = CType(child_tbl.NewRow(), DTABANKSTRBERTable.DTABANKSTRBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            child_tbl.AddRow(row)
                            Return row
                        Else
                            Return CType(result(0), DTABANKSTRBERTable.DTABANKSTRBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB from the DTABANKSTRBER child row; the first read on a row without
                ''' a child adds one.
                ''' </summary>
                Public Property DTABANKSTR As String
                    Get
                        Return Me.DTABANKSTRBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As DTABANKSTRBERTable.DTABANKSTRBERRow = DTABANKSTRBER_Row
                        ' Same change-only write as DTABANKBEZ: VALUEDB and VALUE are both set
                        ' only when the new value compares as different from VALUEDB.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Returns the child's VALUE, which can differ from VALUEDB if VALUE is written
                ''' other than through DTABANKSTR.
                ''' </summary>
                Public ReadOnly Property DTABANKSTR_DESC As String
                    Get
                        Return Me.DTABANKSTRBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same find-or-create lookup, against the DTABANKORTBER child table.
                ''' </summary>
                Public ReadOnly Property DTABANKORTBER_Row As DTABANKORTBERTable.DTABANKORTBERRow
                    Get
                        Dim child_tbl As DTABANKORTBERTable = CType(GetSafeChildTableProperties("DTABANKORTBER"), DTABANKORTBERTable)
                        Dim result As ObroFen.Data.Collections.ModelRowCollection = child_tbl.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child_tbl.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

                        ' Creating the child here adds it to the child table, so reading
                        ' DTABANKORT or DTABANKORT_DESC can add a row.
                        If (result.Count = 0) Then
                            Dim row As DTABANKORTBERTable.DTABANKORTBERRow = CType(child_tbl.NewRow(), DTABANKORTBERTable.DTABANKORTBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            child_tbl.AddRow(row)
                            Return row
                        Else
                            Return CType(result(0), DTABANKORTBERTable.DTABANKORTBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB from the DTABANKORTBER child row found or created by the accessor
                ''' above.
                ''' </summary>
                Public Property DTABANKORT As String
                    Get
                        Return Me.DTABANKORTBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As DTABANKORTBERTable.DTABANKORTBERRow = DTABANKORTBER_Row
                        ' Skips both writes when the value compares as equal to VALUEDB, leaving
                        ' VALUE as it was.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Returns the child's VALUE for DTABANKORTBER.
                ''' </summary>
                Public ReadOnly Property DTABANKORT_DESC As String
                    Get
                        Return Me.DTABANKORTBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same find-or-create lookup, against the DTABANKLANDBER child table; if several
                ''' children match, only the first is used.
                ''' </summary>
                Public ReadOnly Property DTABANKLANDBER_Row As DTABANKLANDBERTable.DTABANKLANDBERRow
                    Get
                        Dim child_tbl As DTABANKLANDBERTable = CType(GetSafeChildTableProperties("DTABANKLANDBER"), DTABANKLANDBERTable)
                        Dim result As ObroFen.Data.Collections.ModelRowCollection = child_tbl.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child_tbl.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

                        ' With no match, a child with a new 32-digit GUID key and REFPKEY equal to
                        ' this row's PKEY is added and returned.
                        If (result.Count = 0) Then
                            Dim row As DTABANKLANDBERTable.DTABANKLANDBERRow = CType(child_tbl.NewRow(), DTABANKLANDBERTable.DTABANKLANDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            child_tbl.AddRow(row)
                            Return row
                        Else
                            Return CType(result(0), DTABANKLANDBERTable.DTABANKLANDBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB from the DTABANKLANDBER child row.
                ''' </summary>
                Public Property DTABANKLAND As String
                    Get
                        Return Me.DTABANKLANDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As DTABANKLANDBERTable.DTABANKLANDBERRow = DTABANKLANDBER_Row
                        ' Writes VALUEDB and then VALUE only when the comparison reports a change,
                        ' as in the other value setters.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Returns the child's VALUE for DTABANKLANDBER, which matches VALUEDB after a
                ''' change made through DTABANKLAND.
                ''' </summary>
                Public ReadOnly Property DTABANKLAND_DESC As String
                    Get
                        Return Me.DTABANKLANDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#Region "Container - Strukturdefinition"

#End Region

    End Class
End Namespace
