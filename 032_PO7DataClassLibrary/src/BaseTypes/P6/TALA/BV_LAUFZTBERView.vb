Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.TALA
    ''' <summary>
    ''' Flat view over one BV_LAUFZTBER row and its five child tables. Each child adds five view
    ''' columns (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB), so this class adds 5 × 5
    ''' = 25 columns on top of whatever the base class creates.
    ''' </summary>
    Public Class BV_LAUFZTBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "tasklister columns defined"
        ''' <summary>
        ''' These fields stay Nothing until CreateColumns runs. The public ...Column properties and
        ''' every BV_LAUFZTBERRowView accessor read them, so they get Nothing before that.
        ''' </summary>
        Protected _LFBASDATIDBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' In every group of five, VALUEFIC comes right after VALUE. CreateColumns assigns and adds
        ''' the fields in this same order, so the order of the fields here matches the column order
        ''' of the view.
        ''' </summary>
        Protected _LFBASDATIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These fields are Protected, so a subclass that overrides CreateColumns can also assign
        ''' them. The public properties below return whatever value was last stored here.
        ''' </summary>
        Protected _LFBASDATIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LFBASDATIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEDB closes each group. For every child table it is the field behind the
        ''' BV_LAUFZTBERRowView property that is shown under the bare child table name.
        ''' </summary>
        Protected _LFBASDATIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the second group of five, for LFZTEINHBER. Its fields are filled by the second
        ''' block of Add calls in CreateColumns.
        ''' </summary>
        Protected _LFZTEINHBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LFZTEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LFZTEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LFZTEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LFZTEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the third group, for LFRNDSLBER. It follows the same VALUE to VALUEDB order as
        ''' the groups before it.
        ''' </summary>
        Protected _LFRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LFRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LFRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LFRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LFRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the fourth group, for LFPRIOBER. It is filled by the fourth block of Add calls
        ''' in CreateColumns.
        ''' </summary>
        Protected _LFPRIOBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LFPRIOBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LFPRIOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LFPRIOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LFPRIOBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the last group, for the child table named LAUFZTBER. That name differs from the
        ''' container table BV_LAUFZTBER, and the relation joining the two is named
        ''' BV_LAUFZTBER_LAUFZTBER.
        ''' </summary>
        Protected _LAUFZTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LAUFZTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LAUFZTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LAUFZTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LAUFZTBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Every constructor passes the same view name "TALA_BV_LAUFZTBER", so a rename has to
        ''' change all five. This one has no parent row, which is the case CreateView uses when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As BV_LAUFZTBERTable)
            ' mt is typed as BV_LAUFZTBERTable, the table whose public constructor creates the
            ' five named child tables that CreateColumns later casts. No relation argument is
            ' passed on this path.
            MyBase.New("TALA_BV_LAUFZTBER", mt)

        End Sub
        ''' <summary>
        ''' The parent-row overloads exist so that CreateView can pass each parent with its concrete
        ''' type. A parent type with no overload here falls through to the base CreateView.
        ''' </summary>
        Public Sub New(parentRow As TALAView.TALARowView, relation As ModelRelation)
            ' CreateView uses this overload when the parent row is a TALA row view. The relation
            ' is passed to the base unchanged, together with the row.
            MyBase.New("TALA_BV_LAUFZTBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' This is the same as the row-view overload, but for a plain TALARow. CreateView tests the
        ''' TALA row view type first and this type second.
        ''' </summary>
        Public Sub New(parentRow As TALAView.TALATable.TALARow, relation As ModelRelation)
            MyBase.New("TALA_BV_LAUFZTBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' This overload nests a view under a row view of this same view type. The view name passed
        ''' is still TALA_BV_LAUFZTBER.
        ''' </summary>
        Public Sub New(parentRow As BV_LAUFZTBERRowView, relation As ModelRelation)
            MyBase.New("TALA_BV_LAUFZTBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' This overload takes a raw container row. CreateView reaches it only when parentRow is
        ''' not a TALA row view, a TALA row or a BV_LAUFZTBERRowView.
        ''' </summary>
        Public Sub New(parentRow As BV_LAUFZTBERTable.BV_LAUFZTBERRow, relation As ModelRelation)
            MyBase.New("TALA_BV_LAUFZTBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' The base columns are created first. The 25 column fields below are only filled after
        ''' that call returns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' If this call were moved below the Add calls, the 25 child columns would come ahead
            ' of the base columns, and every base column would move to a later position.
            MyBase.CreateColumns()

            ' Child tables are looked up by the names their constructors pass to MyBase.New. If a
            ' name differs, or a table of another type sits under that name, these CType calls
            ' fail.
            Dim tblLFBASDATIDBER As LFBASDATIDBERTable = CType(Me._tables.Value("LFBASDATIDBER"), LFBASDATIDBERTable)
            ' All five casts run before the first Add. So a missing or mistyped child table throws
            ' before this method has added a single column of its own, and only the base columns
            ' exist at that point.
            Dim tblLFZTEINHBER As LFZTEINHBERTable = CType(Me._tables.Value("LFZTEINHBER"), LFZTEINHBERTable)
            Dim tblLFRNDSLBER As LFRNDSLBERTable = CType(Me._tables.Value("LFRNDSLBER"), LFRNDSLBERTable)
            Dim tblLFPRIOBER As LFPRIOBERTable = CType(Me._tables.Value("LFPRIOBER"), LFPRIOBERTable)
            ' This is the child table LAUFZTBER, not the container BV_LAUFZTBER. The key must be
            ' exactly the string that LAUFZTBERTable passes to MyBase.New.
            Dim tblLAUFZTBER As LAUFZTBERTable = CType(Me._tables.Value("LAUFZTBER"), LAUFZTBERTable)
            ' Each view column is named "<child table>_<child column>", so "LFBASDATIDBER" and
            ' "VALUE" give "LFBASDATIDBER_VALUE". The order of the Add calls is the column order
            ' of the view. There are five columns per child, and the children come in the order
            ' LFBASDATIDBER, LFZTEINHBER, LFRNDSLBER, LFPRIOBER, LAUFZTBER.
            Me._LFBASDATIDBER_VALUEColumn = New ModelColumn(Of String, String)("LFBASDATIDBER_VALUE", tblLFBASDATIDBER.VALUEColumn, Nothing, Nothing)
            ' Each column object is stored in its field before it is added, so the field and the
            ' entry in Columns are the same object. The public properties and BV_LAUFZTBERRowView
            ' both reach it through the field.
            Me.Columns.Add(Me._LFBASDATIDBER_VALUEColumn)
            ' The first argument is the view column name and the second is the child column with
            ' the same suffix. When you edit one, keep the other in step, or the view column's
            ' name and its source column stop matching.
            Me._LFBASDATIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("LFBASDATIDBER_VALUEFIC", tblLFBASDATIDBER.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFBASDATIDBER_VALUEFICColumn)
            Me._LFBASDATIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFBASDATIDBER_VALUEQMODE", tblLFBASDATIDBER.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFBASDATIDBER_VALUEQMODEColumn)
            Me._LFBASDATIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFBASDATIDBER_VALUEINFOCONDPARAM", tblLFBASDATIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFBASDATIDBER_VALUEINFOCONDPARAMColumn)
            Me._LFBASDATIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("LFBASDATIDBER_VALUEDB", tblLFBASDATIDBER.VALUEDBColumn, Nothing, Nothing)
            ' After this Add the LFBASDATIDBER block is complete, giving 5 of the 25 columns this
            ' method adds.
            Me.Columns.Add(Me._LFBASDATIDBER_VALUEDBColumn)
            ' LFZTEINHBER_VALUE is the 6th column added by this method, because one child of five
            ' columns comes before it: 1 × 5 + 1 = 6.
            Me._LFZTEINHBER_VALUEColumn = New ModelColumn(Of String, String)("LFZTEINHBER_VALUE", tblLFZTEINHBER.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFZTEINHBER_VALUEColumn)
            Me._LFZTEINHBER_VALUEFICColumn = New ModelColumn(Of String, String)("LFZTEINHBER_VALUEFIC", tblLFZTEINHBER.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFZTEINHBER_VALUEFICColumn)
            Me._LFZTEINHBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFZTEINHBER_VALUEQMODE", tblLFZTEINHBER.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFZTEINHBER_VALUEQMODEColumn)
            Me._LFZTEINHBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFZTEINHBER_VALUEINFOCONDPARAM", tblLFZTEINHBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFZTEINHBER_VALUEINFOCONDPARAMColumn)
            Me._LFZTEINHBER_VALUEDBColumn = New ModelColumn(Of String, String)("LFZTEINHBER_VALUEDB", tblLFZTEINHBER.VALUEDBColumn, Nothing, Nothing)
            ' This ends the LFZTEINHBER block at the 10th added column: 2 × 5 = 10.
            Me.Columns.Add(Me._LFZTEINHBER_VALUEDBColumn)
            ' The LFRNDSLBER block starts at the 11th added column: 2 × 5 + 1 = 11.
            Me._LFRNDSLBER_VALUEColumn = New ModelColumn(Of String, String)("LFRNDSLBER_VALUE", tblLFRNDSLBER.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFRNDSLBER_VALUEColumn)
            Me._LFRNDSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("LFRNDSLBER_VALUEFIC", tblLFRNDSLBER.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFRNDSLBER_VALUEFICColumn)
            Me._LFRNDSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFRNDSLBER_VALUEQMODE", tblLFRNDSLBER.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFRNDSLBER_VALUEQMODEColumn)
            Me._LFRNDSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFRNDSLBER_VALUEINFOCONDPARAM", tblLFRNDSLBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFRNDSLBER_VALUEINFOCONDPARAMColumn)
            Me._LFRNDSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("LFRNDSLBER_VALUEDB", tblLFRNDSLBER.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFRNDSLBER_VALUEDBColumn)
            ' The LFPRIOBER block starts at the 16th added column: 3 × 5 + 1 = 16.
            Me._LFPRIOBER_VALUEColumn = New ModelColumn(Of String, String)("LFPRIOBER_VALUE", tblLFPRIOBER.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFPRIOBER_VALUEColumn)
            Me._LFPRIOBER_VALUEFICColumn = New ModelColumn(Of String, String)("LFPRIOBER_VALUEFIC", tblLFPRIOBER.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFPRIOBER_VALUEFICColumn)
            Me._LFPRIOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFPRIOBER_VALUEQMODE", tblLFPRIOBER.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFPRIOBER_VALUEQMODEColumn)
            Me._LFPRIOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFPRIOBER_VALUEINFOCONDPARAM", tblLFPRIOBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFPRIOBER_VALUEINFOCONDPARAMColumn)
            Me._LFPRIOBER_VALUEDBColumn = New ModelColumn(Of String, String)("LFPRIOBER_VALUEDB", tblLFPRIOBER.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LFPRIOBER_VALUEDBColumn)
            ' The LAUFZTBER block starts at the 21st added column: 4 × 5 + 1 = 21. Its VALUEDB
            ' column below is the 25th and last.
            Me._LAUFZTBER_VALUEColumn = New ModelColumn(Of String, String)("LAUFZTBER_VALUE", tblLAUFZTBER.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LAUFZTBER_VALUEColumn)
            Me._LAUFZTBER_VALUEFICColumn = New ModelColumn(Of String, String)("LAUFZTBER_VALUEFIC", tblLAUFZTBER.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LAUFZTBER_VALUEFICColumn)
            Me._LAUFZTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LAUFZTBER_VALUEQMODE", tblLAUFZTBER.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LAUFZTBER_VALUEQMODEColumn)
            Me._LAUFZTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LAUFZTBER_VALUEINFOCONDPARAM", tblLAUFZTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._LAUFZTBER_VALUEINFOCONDPARAMColumn)
            Me._LAUFZTBER_VALUEDBColumn = New ModelColumn(Of String, String)("LAUFZTBER_VALUEDB", tblLAUFZTBER.VALUEDBColumn, Nothing, Nothing)
            ' A further child table would need changes in several places. Here it needs five
            ' fields, five properties, one cast and five assign-and-Add pairs. BV_LAUFZTBERTable
            ' needs its creation, its relation and its row getter, and BV_LAUFZTBERRowView needs
            ' its accessors.
            Me.Columns.Add(Me._LAUFZTBER_VALUEDBColumn)
        End Sub

#Region "tasklister columns properties"
        ''' <summary>
        ''' These return the column objects built in CreateColumns. BV_LAUFZTBERRowView reads and
        ''' writes every cell through them.
        ''' </summary>
        Public ReadOnly Property LFBASDATIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' The property is read-only, so code outside this class and its subclasses can
                ' only read the column object that CreateColumns stored, never replace it.
                Return Me._LFBASDATIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LFBASDATIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFBASDATIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LFBASDATIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFBASDATIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LFBASDATIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFBASDATIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LFBASDATIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFBASDATIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' From here the LFZTEINHBER properties follow the same pattern. Each one returns the field
        ''' of the same name with a leading underscore.
        ''' </summary>
        Public ReadOnly Property LFZTEINHBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFZTEINHBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LFZTEINHBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFZTEINHBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LFZTEINHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFZTEINHBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LFZTEINHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFZTEINHBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LFZTEINHBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFZTEINHBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' These are the LFRNDSLBER properties. The row view's LFRNDSLBER accessors read these five
        ''' columns.
        ''' </summary>
        Public ReadOnly Property LFRNDSLBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFRNDSLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LFRNDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFRNDSLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LFRNDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFRNDSLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LFRNDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFRNDSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LFRNDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFRNDSLBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' These are the LFPRIOBER properties, in the same VALUE to VALUEDB order as the fields.
        ''' </summary>
        Public ReadOnly Property LFPRIOBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFPRIOBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LFPRIOBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFPRIOBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LFPRIOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFPRIOBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LFPRIOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFPRIOBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LFPRIOBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._LFPRIOBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The LAUFZTBER group is read by the last five accessors of BV_LAUFZTBERRowView.
        ''' </summary>
        Public ReadOnly Property LAUFZTBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LAUFZTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LAUFZTBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._LAUFZTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LAUFZTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._LAUFZTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property LAUFZTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._LAUFZTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' LAUFZTBER_VALUEDBColumn backs the row-view property that is displayed as LAUFZTBER.
        ''' </summary>
        Public ReadOnly Property LAUFZTBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._LAUFZTBER_VALUEDBColumn
            End Get
        End Property
#End Region
        ''' <summary>
        ''' The base passes in the inner table row. The cast throws InvalidCastException for any row
        ''' that BV_LAUFZTBERTable did not create.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Me is passed as the first argument. The BV_LAUFZTBERRowView accessors cast their
            ' _container to BV_LAUFZTBERView to reach the column properties of this class.
            Return New BV_LAUFZTBERRowView(Me, CType(innerRow, BV_LAUFZTBERTable.BV_LAUFZTBERRow))
        End Function
        ''' <summary>
        ''' This must name the same type that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_LAUFZTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Container table for the task. It holds only PKEY, REFPKEY and IDX. The five settings
        ''' live in child tables joined on child REFPKEY = this PKEY, and the row getters use only
        ''' the first child row per PKEY.
        ''' </summary>
        Public Class BV_LAUFZTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key. InitRow fills it from RowIdentifier, and both the child
            ''' relations and the row getters key on it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY starts as Nothing, and no member of BV_LAUFZTBERTable assigns it. The
            ''' children's REFPKEY is different, because the container row's getters set it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' New rows start with IDX = 0, and REFPKEY and PKEY start as Nothing until InitRow
            ''' sets the key.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Clone builds its copy through this constructor and then passes it to InitClone. No
            ''' parent table is given on this path.
            ''' </summary>
            Protected Sub New()
                ' The name BV_LAUFZTBER is the same one the public constructor passes, so a clone
                ' keeps the table name.
                MyBase.New("BV_LAUFZTBER")

                AddColumns()

                ' On this path InitClass runs before CreateChildTables, which is the reverse of
                ' the public constructor. So here InitClass runs while no child tables exist yet.
                InitClass()

                ' No CreateRelation calls follow on this path, so this constructor makes none of
                ' the BV_LAUFZTBER_ relations itself.
                Me.CreateChildTables()
            End Sub

            ''' <summary>
            ''' The order of these calls matters. Columns come first, then the child tables. The
            ''' relations come next because they look up each child by name through Me.Column, so
            ''' the child tables must already exist. InitClass runs last, after all five relations
            ''' are in place.
            ''' </summary>
            Public Sub New(parentTable As TALAView.TALATable)
                ' The TALA table is the only parent type this constructor takes. It goes to the
                ' base together with the name BV_LAUFZTBER.
                MyBase.New("BV_LAUFZTBER", parentTable)
                AddColumns()
                ' This runs after AddColumns, so PKEY is already in Columns when the relations
                ' below look it up with Me.Columns.Column("PKEY").
                CreateChildTables()

                ' Each relation joins this table's PKEY to the child's REFPKEY. Its name is
                ' "BV_LAUFZTBER_" followed by the child table name.
                CreateRelation("BV_LAUFZTBER_LFBASDATIDBER", Me.Columns.Column("PKEY"), Me.Column("LFBASDATIDBER", "REFPKEY"), True)
                ' The child name given to Me.Column must equal the string that LFZTEINHBERTable
                ' passes to MyBase.New. REFPKEY is also looked up by name on that child.
                CreateRelation("BV_LAUFZTBER_LFZTEINHBER", Me.Columns.Column("PKEY"), Me.Column("LFZTEINHBER", "REFPKEY"), True)
                CreateRelation("BV_LAUFZTBER_LFRNDSLBER", Me.Columns.Column("PKEY"), Me.Column("LFRNDSLBER", "REFPKEY"), True)
                CreateRelation("BV_LAUFZTBER_LFPRIOBER", Me.Columns.Column("PKEY"), Me.Column("LFPRIOBER", "REFPKEY"), True)
                ' Following the naming rule, the LAUFZTBER child gives the relation name
                ' BV_LAUFZTBER_LAUFZTBER, which repeats the same stem twice.
                CreateRelation("BV_LAUFZTBER_LAUFZTBER", Me.Columns.Column("PKEY"), Me.Column("LAUFZTBER", "REFPKEY"), True)
                ' At this point the table holds its three columns, five child tables and five
                ' relations.
                InitClass()

            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so its structure comes from that
            ''' path plus InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The return type is the base ObroFen.Data.ModelTable. A caller must cast the
                ' result to BV_LAUFZTBERTable to reach PKEYColumn and the other typed fields.
                Return InitClone(New BV_LAUFZTBERTable())
            End Function

            ''' <summary>
            ''' The add order sets column position: PKEY, then REFPKEY, then IDX.
            ''' </summary>
            Protected Sub AddColumns()
                ' The field objects themselves are added, so PKEYColumn and the column named PKEY
                ' that the relations look up are one object.
                columns.Add(Me.PKEYColumn)
                columns.Add(Me.REFPKEYColumn)
                columns.Add(Me.IDXColumn)
            End Sub

            ''' <summary>
            ''' The local is overwritten each time, and each child table gets Me as its parent.
            ''' Afterwards the tables are found only by name. An override must still create tables
            ''' under these five names, because the relations, BV_LAUFZTBERView.CreateColumns and
            ''' the row getters all look them up that way.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim mt As ObroFen.Data.Specialized.ModelTable
                ' The child tables are created in the same order as the relations and the view's
                ' column blocks, starting with LFBASDATIDBER.
                mt = New LFBASDATIDBERTable(Me)
                mt = New LFZTEINHBERTable(Me)
                mt = New LFRNDSLBERTable(Me)
                mt = New LFPRIOBERTable(Me)
                mt = New LAUFZTBERTable(Me)

            End Sub

            ''' <summary>
            ''' Picks the view constructor that matches the runtime type of the parent row. Nothing
            ''' gives a view with no parent relation. Any other type goes to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Without this branch, a Nothing parent would fail every TypeOf test below and
                ' reach MyBase.CreateView instead of the constructor that takes no parent.
                If parentRow Is Nothing Then
                    Return New BV_LAUFZTBERView(Me)
                Else
                    ' Each CType gives parentRow the static type that selects the matching
                    ' constructor overload. The relation is passed through unchanged.
                    If TypeOf parentRow Is TALAView.TALARowView Then
                        Return New BV_LAUFZTBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
                    End If
                    ' This branch is reached only when the parent is not a TALA row view, because
                    ' that earlier test has already returned.
                    If TypeOf parentRow Is TALAView.TALATable.TALARow Then
                        Return New BV_LAUFZTBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
                    End If
                    ' A row of this same task is also accepted as a parent, so a view can be
                    ' nested under a BV_LAUFZTBER row or row view.
                    If TypeOf parentRow Is BV_LAUFZTBERRowView Then
                        Return New BV_LAUFZTBERView(CType(parentRow, BV_LAUFZTBERRowView), parentRelation)
                    End If
                    ' The raw container row is tested last. A type that matched an earlier test
                    ' has already returned.
                    If TypeOf parentRow Is BV_LAUFZTBERTable.BV_LAUFZTBERRow Then
                        Return New BV_LAUFZTBERView(CType(parentRow, BV_LAUFZTBERTable.BV_LAUFZTBERRow), parentRelation)
                    End If
                End If
                ' Only a non-Nothing parent that matches none of the four handled types gets here,
                ' since every matching branch returns before this line.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The key column is filled from RowIdentifier, so PKEY is set before any child lookup
            ''' in BV_LAUFZTBERRow uses it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEYColumn is the only column in this table created With IsPKey = True. The
                ' value written is whatever RowIdentifier gives for the new row.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                ' The same row object is returned, so NewRow can hand it straight back.
                Return result
            End Function

            ''' <summary>
            ''' Every new container row passes through InitRow and so starts with its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is not added to the table here. The caller has to add it, as the child
                ' getters do with AddRow.
                Return InitRow(New BV_LAUFZTBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This is the class that NewRow creates.
                    Return GetType(BV_LAUFZTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' viewtaskcontainer marks this as the container. All five child tables report
            ''' viewtask.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.viewtaskcontainer
                End Get
            End Property

            ''' <summary>
            ''' Typed row over BV_LAUFZTBERTable. Every accessor casts _container to
            ''' BV_LAUFZTBERTable, so it throws InvalidCastException if the row belongs to another
            ''' table type.
            ''' </summary>
            Public Class BV_LAUFZTBERRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Only a BV_LAUFZTBERTable is accepted, which is the type every accessor below
                ''' expects in _container.
                ''' </summary>
                Public Sub New(table As BV_LAUFZTBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY is the value every child getter searches for. If PKEY changes after
                ''' children exist, their REFPKEY still holds the old value, so the next getter read
                ''' finds no match and adds a new child.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, BV_LAUFZTBERTable)).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, BV_LAUFZTBERTable)).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' This is the container's own REFPKEY, which the child getters neither read nor
                ''' write.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, BV_LAUFZTBERTable)).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, BV_LAUFZTBERTable)).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' A new row reads 0 here, which is the IDXColumn default. Nothing in this class
                ''' changes it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)((CType(MyBase._container, BV_LAUFZTBERTable)).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set((CType(MyBase._container, BV_LAUFZTBERTable)).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reading this property can add a row. It looks up child rows whose REFPKEY equals
                ''' this row's PKEY through the REFPKEY index. On a match it returns the first one
                ''' and ignores any others. With no match it creates a child row, gives it a new
                ''' key, links it with REFPKEY = PKEY and adds it to the child table. So LFBASDAT,
                ''' its setter and LFBASDAT_DESC never see a missing row, but the first read of any
                ''' of them adds one.
                ''' </summary>
                Public ReadOnly Property LFBASDATIDBER_Row As LFBASDATIDBERTable.LFBASDATIDBERRow
                    Get
                        Dim row As LFBASDATIDBERTable.LFBASDATIDBERRow
                        ' GetSafeChildTableProperties fetches the table by name, and the result is
                        ' then cast. If a table of another type sits under LFBASDATIDBER, this
                        ' line throws InvalidCastException.
                        Dim childTable As LFBASDATIDBERTable = CType(MyBase.GetSafeChildTableProperties("LFBASDATIDBER"), LFBASDATIDBERTable)
                        ' The index is requested for REFPKEYColumn alone, so the key array holds
                        ' one value: this row's PKEY. For example, PKEY "A" returns each child
                        ' whose REFPKEY is "A".
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            ' This cast relies on rows in LFBASDATIDBERTable being
                            ' LFBASDATIDBERRow instances, which is true of rows created by its
                            ' NewRow.
                            row = CType(rows(0), LFBASDATIDBERTable.LFBASDATIDBERRow)
                        Else
                            ' childTable.NewRow is typed ModelRowBase, so the cast to
                            ' LFBASDATIDBERRow is needed to reach PKEY and REFPKEY.
                            row = CType(childTable.NewRow(), LFBASDATIDBERTable.LFBASDATIDBERRow)
                            ' The new GUID overwrites the RowIdentifier key that childTable.NewRow
                            ' set through InitRow. Format "N" gives 32 hex digits with no hyphens.
                            ' It is set before AddRow, so the row is added with its final key.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Without this link the next index lookup would not find the row, and
                            ' every read would add another child row.
                            row.REFPKEY = PKEY
                            ' AddRow runs only on this branch, so a child the index has already
                            ' found is never added a second time.
                            childTable.AddRow(row)
                        End If
                        ' Both branches return the row held by the child table, so writes through
                        ' it, such as those in the LFBASDAT setter, land in that table.
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' The code value is VALUEDB. A changed value is written to VALUEDB and then to
                ''' VALUE, so any description held in VALUE is replaced by the raw value. When
                ''' Compare.String reports the two as equal, nothing is written and VALUE keeps its
                ''' text.
                ''' </summary>
                Public Property LFBASDAT As String
                    Get
                        ' If the row has no LFBASDATIDBER child, reading here adds one whose
                        ' VALUEDB is still the column default, Nothing, so that first read returns
                        ' Nothing.
                        Return LFBASDATIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates LFBASDATIDBER_Row once, so the compare and both writes
                        ' act on one child row, and the lookup-or-create runs a single time.
                        With Me.LFBASDATIDBER_Row
                            ' Comparing first means that setting the value it already holds leaves
                            ' both columns untouched.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' Example, assuming Compare.String treats equal strings as equal:
                                ' VALUEDB "01" and VALUE "Text", set to "02", end as VALUEDB "02"
                                ' and VALUE "02". Set to "01" instead, they stay "01" and "Text".
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' This reads VALUE, which the LFBASDAT setter overwrites with the code value
                ''' whenever that value changes.
                ''' </summary>
                Public ReadOnly Property LFBASDAT_DESC As String
                    Get
                        ' As with LFBASDAT, the first read adds the child row if none exists. A
                        ' newly added child gives Nothing here.
                        Return LFBASDATIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as LFBASDATIDBER_Row, against LFZTEINHBER. It returns the
                ''' first child with REFPKEY = PKEY, or otherwise adds a new row keyed by a GUID.
                ''' </summary>
                Public ReadOnly Property LFZTEINHBER_Row As LFZTEINHBERTable.LFZTEINHBERRow
                    Get
                        Dim row As LFZTEINHBERTable.LFZTEINHBERRow
                        ' This cast throws InvalidCastException if the table named LFZTEINHBER is
                        ' not an LFZTEINHBERTable.
                        Dim childTable As LFZTEINHBERTable = CType(MyBase.GetSafeChildTableProperties("LFZTEINHBER"), LFZTEINHBERTable)
                        ' This uses the same single-column REFPKEY index as the LFBASDATIDBER
                        ' getter, keyed by this row's PKEY.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), LFZTEINHBERTable.LFZTEINHBERRow)
                        Else
                            ' The new row already carries its RowIdentifier key from InitRow. The
                            ' next line replaces that key.
                            row = CType(childTable.NewRow(), LFZTEINHBERTable.LFZTEINHBERRow)
                            ' Each new child gets a fresh GUID in format "N", set before AddRow.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' The row enters the child table only after both PKEY and REFPKEY are
                            ' set.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Same rule as LFBASDAT: VALUEDB holds the code, and a changed value is written to
                ''' both VALUEDB and VALUE.
                ''' </summary>
                Public Property LFZTEINH As String
                    Get
                        ' This returns VALUEDB of the LFZTEINHBER child and creates that child on
                        ' the first read.
                        Return LFZTEINHBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The lookup runs once for the whole With block.
                        With Me.LFZTEINHBER_Row
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' The order is the same as in LFBASDAT: VALUEDB first, then VALUE
                                ' gets the same string.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property LFZTEINH_DESC As String
                    Get
                        ' This reads VALUE, so after any changing write through LFZTEINH it
                        ' returns the same string as LFZTEINH.
                        Return LFZTEINHBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as LFBASDATIDBER_Row, against LFRNDSLBER. Reading it can
                ''' add a child row.
                ''' </summary>
                Public ReadOnly Property LFRNDSLBER_Row As LFRNDSLBERTable.LFRNDSLBERRow
                    Get
                        Dim row As LFRNDSLBERTable.LFRNDSLBERRow
                        ' The table under the name LFRNDSLBER must be an LFRNDSLBERTable, or this
                        ' cast throws.
                        Dim childTable As LFRNDSLBERTable = CType(MyBase.GetSafeChildTableProperties("LFRNDSLBER"), LFRNDSLBERTable)
                        ' The lookup key is this row's PKEY, matched against REFPKEY in the
                        ' LFRNDSLBER child table.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), LFRNDSLBERTable.LFRNDSLBERRow)
                        Else
                            ' A new child comes from the child table's NewRow, so InitRow has
                            ' already run on it.
                            row = CType(childTable.NewRow(), LFRNDSLBERTable.LFRNDSLBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' The row is added only on the branch that created it.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Same rule as LFBASDAT: a changed value replaces both VALUEDB and VALUE.
                ''' </summary>
                Public Property LFRNDSL As String
                    Get
                        ' A row without an LFRNDSLBER child gets one on this read, and the read
                        ' then returns Nothing.
                        Return LFRNDSLBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The child row is fetched, or created, once for both the compare and the
                        ' writes.
                        With Me.LFRNDSLBER_Row
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the code value, so any text it held
                                ' before is lost.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property LFRNDSL_DESC As String
                    Get
                        ' This returns the same string as LFRNDSL once LFRNDSL has been set to a
                        ' changed value.
                        Return LFRNDSLBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as LFBASDATIDBER_Row, against LFPRIOBER. Reading it can
                ''' add a child row.
                ''' </summary>
                Public ReadOnly Property LFPRIOBER_Row As LFPRIOBERTable.LFPRIOBERRow
                    Get
                        Dim row As LFPRIOBERTable.LFPRIOBERRow
                        ' The table under the name LFPRIOBER must be an LFPRIOBERTable, or this
                        ' cast throws.
                        Dim childTable As LFPRIOBERTable = CType(MyBase.GetSafeChildTableProperties("LFPRIOBER"), LFPRIOBERTable)
                        ' Only REFPKEY is indexed, so any LFPRIOBER child linked to this PKEY
                        ' matches.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), LFPRIOBERTable.LFPRIOBERRow)
                        Else
                            ' The cast is needed because NewRow returns ModelRowBase.
                            row = CType(childTable.NewRow(), LFPRIOBERTable.LFPRIOBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' After this AddRow, the next read of LFPRIOBER_Row finds this child
                            ' through the index.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Same rule as LFBASDAT: a changed value replaces both VALUEDB and VALUE.
                ''' </summary>
                Public Property LFPRIO As String
                    Get
                        ' The first read on a row without an LFPRIOBER child adds one and returns
                        ' Nothing.
                        Return LFPRIOBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With Me.LFPRIOBER_Row
                            ' An unchanged value leaves VALUE holding whatever text it had.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property LFPRIO_DESC As String
                    Get
                        ' This shows the raw code as soon as LFPRIO has been set to a changed
                        ' value.
                        Return LFPRIOBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create as LFBASDATIDBER_Row, against LAUFZTBER. Reading it can
                ''' add a child row.
                ''' </summary>
                Public ReadOnly Property LAUFZTBER_Row As LAUFZTBERTable.LAUFZTBERRow
                    Get
                        Dim row As LAUFZTBERTable.LAUFZTBERRow
                        ' The table under the name LAUFZTBER must be a LAUFZTBERTable, or this
                        ' cast throws.
                        Dim childTable As LAUFZTBERTable = CType(MyBase.GetSafeChildTableProperties("LAUFZTBER"), LAUFZTBERTable)
                        ' The child table here is LAUFZTBER, searched by REFPKEY equal to this
                        ' container row's PKEY.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), LAUFZTBERTable.LAUFZTBERRow)
                        Else
                            ' The new child comes from LAUFZTBERTable.NewRow and has not been
                            ' added yet.
                            row = CType(childTable.NewRow(), LAUFZTBERTable.LAUFZTBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' Adding it last means the child table never holds this row with its
                            ' temporary RowIdentifier key.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Same rule as LFBASDAT: a changed value replaces both VALUEDB and VALUE.
                ''' </summary>
                Public Property LAUFZT As String
                    Get
                        ' The first read on a row without a LAUFZTBER child adds one and returns
                        ' Nothing.
                        Return LAUFZTBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With Me.LAUFZTBER_Row
                            ' If the compare reports the two values as equal, neither column of
                            ' the LAUFZTBER child is written.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property LAUFZT_DESC As String
                    Get
                        ' This returns the code value after any changing write through LAUFZT.
                        Return LAUFZTBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table holding one setting for a BV_LAUFZTBER row, joined by its REFPKEY to the
        ''' parent's PKEY. The other four child tables have the same eight columns in the same
        ''' order.
        ''' </summary>
        Public Class LFBASDATIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the child's own key. The container finds its children through REFPKEY, not
            ''' through this column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning BV_LAUFZTBER row. Both the
            ''' BV_LAUFZTBER_LFBASDATIDBER relation and the container's index lookup use it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0, and nothing in these classes changes it.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE is read by LFBASDAT_DESC, and the LFBASDAT setter overwrites it whenever the
            ''' code changes.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through the view and
            ''' this row's own properties. BV_LAUFZTBERRow never reads or writes them.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB holds the code that LFBASDAT reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used only by Clone, which then passes the new table to InitClone. No parent table is
            ''' given on this path.
            ''' </summary>
            Protected Sub New()
                ' Unlike the container's parameterless constructor, this one has no child tables
                ' to create.
                MyBase.New("LFBASDATIDBER")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The name "LFBASDATIDBER" is the key that BV_LAUFZTBERTable and
            ''' BV_LAUFZTBERView.CreateColumns use to find this table.
            ''' </summary>
            Public Sub New(parentTable As BV_LAUFZTBERTable)
                ' parentTable is the container. Its CreateChildTables passes Me here.
                MyBase.New("LFBASDATIDBER", parentTable)
                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone keeps the name LFBASDATIDBER, which is the name the container and the
                ' view look the table up by.
                Return InitClone(New LFBASDATIDBERTable())
            End Function

            ''' <summary>
            ''' Add order sets column position. VALUE through VALUEDB are the five columns the view
            ''' exposes.
            ''' </summary>
            Protected Sub AddColumns()
                ' The public field objects are added, so VALUEColumn and the column named VALUE
                ' are one object. That is the object CreateColumns passes to the view.
                columns.Add(Me.PKEYColumn)
                columns.Add(Me.REFPKEYColumn)
                columns.Add(Me.IDXColumn)
                columns.Add(Me.VALUEColumn)
                columns.Add(Me.VALUEFICColumn)
                columns.Add(Me.VALUEQMODEColumn)
                columns.Add(Me.VALUEINFOCONDPARAMColumn)
                columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key comes from RowIdentifier. For rows created by BV_LAUFZTBERRow, that key is
            ''' then replaced with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEYColumn is the only column here with IsPKey = True, so it is the one that
                ' receives RowIdentifier.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is returned without being added. BV_LAUFZTBERRow adds it with AddRow
                ' after setting PKEY and REFPKEY.
                Return InitRow(New LFBASDATIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LFBASDATIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.viewtask
                End Get
            End Property

            ''' <summary>
            ''' Every accessor casts _container to LFBASDATIDBERTable, so it throws
            ''' InvalidCastException if the row belongs to another table type.
            ''' </summary>
            Public Class LFBASDATIDBERRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Only an LFBASDATIDBERTable is accepted, which is the type each accessor casts
                ''' _container to.
                ''' </summary>
                Public Sub New(table As LFBASDATIDBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' For rows it creates, the container row's getter sets this to a GUID string.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The container getter finds this row only when REFPKEY equals the container's
                ''' PKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)((CType(MyBase._container, LFBASDATIDBERTable)).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' After each changing write through LFBASDAT, VALUE is equal to VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value compared in the LFBASDAT setter. A write made directly here
                ''' leaves VALUE unchanged.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFBASDATIDBERTable)).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFBASDATIDBERTable)).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Same layout and rules as LFBASDATIDBERTable.
        ''' </summary>
        Public Class LFZTEINHBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These column objects are separate instances from LFBASDATIDBERTable's even though
            ''' the names match, which is why the view needs one column per child.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                ' Only Clone uses this constructor, and the name stays LFZTEINHBER.
                MyBase.New("LFZTEINHBER")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The name "LFZTEINHBER" is the lookup key used by the parent table and by the view.
            ''' </summary>
            Public Sub New(parentTable As BV_LAUFZTBERTable)
                MyBase.New("LFZTEINHBER", parentTable)
                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor and then passed to InitClone.
                Return InitClone(New LFZTEINHBERTable())
            End Function

            Protected Sub AddColumns()
                ' The add order is the same as in LFBASDATIDBERTable, from PKEY through VALUEDB.
                columns.Add(Me.PKEYColumn)
                columns.Add(Me.REFPKEYColumn)
                columns.Add(Me.IDXColumn)
                columns.Add(Me.VALUEColumn)
                columns.Add(Me.VALUEFICColumn)
                columns.Add(Me.VALUEQMODEColumn)
                columns.Add(Me.VALUEINFOCONDPARAMColumn)
                columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key comes from RowIdentifier, and BV_LAUFZTBERRow replaces it with a GUID on
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row stays unadded until the LFZTEINHBER_Row getter calls AddRow.
                Return InitRow(New LFZTEINHBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LFZTEINHBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.viewtask
                End Get
            End Property

            Public Class LFZTEINHBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As LFZTEINHBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' After creation, LFZTEINHBER_Row overwrites this with a GUID string.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' LFZTEINHBER_Row sets this to the container's PKEY before adding the row.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)((CType(MyBase._container, LFZTEINHBERTable)).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        ' LFZTEINH reads this, and its setter compares the new value against it.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFZTEINHBERTable)).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFZTEINHBERTable)).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Same layout and rules as LFBASDATIDBERTable.
        ''' </summary>
        Public Class LFRNDSLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These are new column instances, distinct from the other child tables' columns of the
            ''' same names.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                ' Only Clone uses this constructor, and the name stays LFRNDSLBER.
                MyBase.New("LFRNDSLBER")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The name "LFRNDSLBER" is the lookup key used by the parent table and by the view.
            ''' </summary>
            Public Sub New(parentTable As BV_LAUFZTBERTable)
                MyBase.New("LFRNDSLBER", parentTable)
                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy comes from the protected constructor and is then passed to InitClone.
                Return InitClone(New LFRNDSLBERTable())
            End Function

            Protected Sub AddColumns()
                columns.Add(Me.PKEYColumn)
                columns.Add(Me.REFPKEYColumn)
                columns.Add(Me.IDXColumn)
                columns.Add(Me.VALUEColumn)
                columns.Add(Me.VALUEFICColumn)
                columns.Add(Me.VALUEQMODEColumn)
                columns.Add(Me.VALUEINFOCONDPARAMColumn)
                columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key comes from RowIdentifier, and BV_LAUFZTBERRow replaces it with a GUID on
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is added later by LFRNDSLBER_Row.
                Return InitRow(New LFRNDSLBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LFRNDSLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.viewtask
                End Get
            End Property

            Public Class LFRNDSLBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As LFRNDSLBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' For rows LFRNDSLBER_Row creates, this is overwritten with a GUID string.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' LFRNDSLBER_Row sets this to the container's PKEY.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)((CType(MyBase._container, LFRNDSLBERTable)).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        ' LFRNDSL reads this and compares the new value against it before writing.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFRNDSLBERTable)).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFRNDSLBERTable)).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Same layout and rules as LFBASDATIDBERTable.
        ''' </summary>
        Public Class LFPRIOBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These are new column instances for this table alone.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                ' Only Clone uses this constructor, and the name stays LFPRIOBER.
                MyBase.New("LFPRIOBER")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The name "LFPRIOBER" is the lookup key used by the parent table and by the view.
            ''' </summary>
            Public Sub New(parentTable As BV_LAUFZTBERTable)
                MyBase.New("LFPRIOBER", parentTable)
                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor and then passed to InitClone.
                Return InitClone(New LFPRIOBERTable())
            End Function

            Protected Sub AddColumns()
                columns.Add(Me.PKEYColumn)
                columns.Add(Me.REFPKEYColumn)
                columns.Add(Me.IDXColumn)
                columns.Add(Me.VALUEColumn)
                columns.Add(Me.VALUEFICColumn)
                columns.Add(Me.VALUEQMODEColumn)
                columns.Add(Me.VALUEINFOCONDPARAMColumn)
                columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key comes from RowIdentifier, and BV_LAUFZTBERRow replaces it with a GUID on
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is added later by LFPRIOBER_Row.
                Return InitRow(New LFPRIOBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LFPRIOBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.viewtask
                End Get
            End Property

            Public Class LFPRIOBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As LFPRIOBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' LFPRIOBER_Row links this to the container's PKEY.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)((CType(MyBase._container, LFPRIOBERTable)).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        ' LFPRIO reads this and compares the new value against it before writing.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LFPRIOBERTable)).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LFPRIOBERTable)).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Same layout and rules as LFBASDATIDBERTable.
        ''' </summary>
        Public Class LAUFZTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These are new column instances for this table alone.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                ' Only Clone uses this constructor, and the name stays LAUFZTBER.
                MyBase.New("LAUFZTBER")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' The name "LAUFZTBER" is the lookup key used by the parent table and by the view.
            ''' </summary>
            Public Sub New(parentTable As BV_LAUFZTBERTable)
                MyBase.New("LAUFZTBER", parentTable)
                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built by the protected constructor and then passed to InitClone.
                Return InitClone(New LAUFZTBERTable())
            End Function

            Protected Sub AddColumns()
                columns.Add(Me.PKEYColumn)
                columns.Add(Me.REFPKEYColumn)
                columns.Add(Me.IDXColumn)
                columns.Add(Me.VALUEColumn)
                columns.Add(Me.VALUEFICColumn)
                columns.Add(Me.VALUEQMODEColumn)
                columns.Add(Me.VALUEINFOCONDPARAMColumn)
                columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key comes from RowIdentifier, and BV_LAUFZTBERRow replaces it with a GUID on
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is added later by LAUFZTBER_Row.
                Return InitRow(New LAUFZTBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LAUFZTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.viewtask
                End Get
            End Property

            Public Class LAUFZTBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As LAUFZTBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' LAUFZTBER_Row links this to the container's PKEY.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)((CType(MyBase._container, LAUFZTBERTable)).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        ' LAUFZT reads this and compares the new value against it before writing.
                        Return MyBase.Get(Of String)((CType(MyBase._container, LAUFZTBERTable)).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set((CType(MyBase._container, LAUFZTBERTable)).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class BV_LAUFZTBERRowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' VALUE is shown under "&lt;table&gt;_DESC" and VALUEDB under the bare table name,
            ''' matching the X_DESC and X pairs on BV_LAUFZTBERRow. Every accessor casts _container
            ''' to BV_LAUFZTBERView, so a row view held by another view type throws
            ''' InvalidCastException. This class does not copy VALUEDB into VALUE the way
            ''' BV_LAUFZTBERRow.LFBASDAT does.
            ''' </summary>
            <DisplayName("LFBASDATIDBER_DESC")>
            Public Property LFBASDATIDBER_VALUE As String
                Get
                    ' CreateColumns built the view column read here from the LFBASDATIDBER child's
                    ' VALUEColumn, which is the column LFBASDAT_DESC reads on the container row.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' A write here sets only the VALUE column. The VALUEDB code shown as
                    ' LFBASDATIDBER keeps its old value.
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Here the DisplayName equals the property name. Only the VALUE and VALUEDB properties
            ''' of each child get a display name that differs from the property name.
            ''' </summary>
            <DisplayName("LFBASDATIDBER_VALUEFIC")>
            Public Property LFBASDATIDBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LFBASDATIDBER_VALUEQMODE")>
            Public Property LFBASDATIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("LFBASDATIDBER_VALUEINFOCONDPARAM")>
            Public Property LFBASDATIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the bare name "LFBASDATIDBER", because this is the code column.
            ''' </summary>
            <DisplayName("LFBASDATIDBER")>
            Public Property LFBASDATIDBER_VALUEDB As String
                Get
                    ' Writes here skip the Compare.String check that the LFBASDAT setter makes, so
                    ' setting the same value still calls Me.Set.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFBASDATIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same naming for LFZTEINHBER: VALUE is shown as _DESC.
            ''' </summary>
            <DisplayName("LFZTEINHBER_DESC")>
            Public Property LFZTEINHBER_VALUE As String
                Get
                    ' This is backed by LFZTEINHBER_VALUE, the 6th column that CreateColumns adds.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("LFZTEINHBER_VALUEFIC")>
            Public Property LFZTEINHBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LFZTEINHBER_VALUEQMODE")>
            Public Property LFZTEINHBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("LFZTEINHBER_VALUEINFOCONDPARAM")>
            Public Property LFZTEINHBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the bare name "LFZTEINHBER", because this is the code column.
            ''' </summary>
            <DisplayName("LFZTEINHBER")>
            Public Property LFZTEINHBER_VALUEDB As String
                Get
                    ' A write here sets only VALUEDB, so the text shown as LFZTEINHBER_DESC keeps
                    ' its old value.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFZTEINHBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same naming for LFRNDSLBER: VALUE is shown as _DESC.
            ''' </summary>
            <DisplayName("LFRNDSLBER_DESC")>
            Public Property LFRNDSLBER_VALUE As String
                Get
                    ' This is backed by LFRNDSLBER_VALUE, the 11th column that CreateColumns adds.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("LFRNDSLBER_VALUEFIC")>
            Public Property LFRNDSLBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LFRNDSLBER_VALUEQMODE")>
            Public Property LFRNDSLBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("LFRNDSLBER_VALUEINFOCONDPARAM")>
            Public Property LFRNDSLBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the bare name "LFRNDSLBER", because this is the code column.
            ''' </summary>
            <DisplayName("LFRNDSLBER")>
            Public Property LFRNDSLBER_VALUEDB As String
                Get
                    ' A write here sets only VALUEDB and does not compare it against the current
                    ' value first.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFRNDSLBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same naming for LFPRIOBER: VALUE is shown as _DESC.
            ''' </summary>
            <DisplayName("LFPRIOBER_DESC")>
            Public Property LFPRIOBER_VALUE As String
                Get
                    ' This is backed by LFPRIOBER_VALUE, the 16th column that CreateColumns adds.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("LFPRIOBER_VALUEFIC")>
            Public Property LFPRIOBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LFPRIOBER_VALUEQMODE")>
            Public Property LFPRIOBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("LFPRIOBER_VALUEINFOCONDPARAM")>
            Public Property LFPRIOBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the bare name "LFPRIOBER", because this is the code column.
            ''' </summary>
            <DisplayName("LFPRIOBER")>
            Public Property LFPRIOBER_VALUEDB As String
                Get
                    ' A write here sets only VALUEDB, so the text shown as LFPRIOBER_DESC keeps
                    ' its old value.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LFPRIOBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same naming for LAUFZTBER: VALUE is shown as _DESC.
            ''' </summary>
            <DisplayName("LAUFZTBER_DESC")>
            Public Property LAUFZTBER_VALUE As String
                Get
                    ' This is backed by LAUFZTBER_VALUE, the 21st column that CreateColumns adds.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("LAUFZTBER_VALUEFIC")>
            Public Property LAUFZTBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LAUFZTBER_VALUEQMODE")>
            Public Property LAUFZTBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("LAUFZTBER_VALUEINFOCONDPARAM")>
            Public Property LAUFZTBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the bare name "LAUFZTBER", because this is the code column.
            ''' </summary>
            <DisplayName("LAUFZTBER")>
            Public Property LAUFZTBER_VALUEDB As String
                Get
                    ' This reads LAUFZTBER_VALUEDB, the 25th and last column that CreateColumns
                    ' adds.
                    Return Me.Get(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' With this accessor, each of the 25 added view columns has one property in
                    ' this class, five per child table.
                    Me.Set(Of String)(CType(Me._container, BV_LAUFZTBERView).LAUFZTBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

End Namespace
