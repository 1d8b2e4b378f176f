' Defines a typed data model for AKTEST07 records that sit below an AKTE parent, with two
' single-value child tables (ADRSID and ANSPRECHPARTNER) and a link to a repeating AKTEST07ST01
' child table. When AKTEST07Table is built with an AKTE parent table, it adds its nine columns,
' constructs its three child tables and relates each child's REFPKEY to its own PKEY. The typed
' row classes read and write cells through the column objects that their owning table exposes.
' AKTEST07Row reaches its children through an index on REFPKEY and creates missing child rows on
' demand, so several of its getters add rows. AKTEST07View flattens three parent columns and five
' columns of each single-value child into one row view, and AKTEST07RowView exposes that view as
' typed properties.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
' PatConstants here is the PatConstants library (the alias to PO.PatDaten.PO7DataClassLibrary.PO7Constants.PatConstants named a namespace declared nowhere).

Namespace BaseTypes.PO.AKTE

    ''' <summary>
    ''' Flat view over AKTEST07 rows. Each view column wraps a column of AKTEST07Table or of one of
    ''' its two single-value child tables, so one AKTEST07RowView shows parent and child values side
    ''' by side. The table classes are nested inside this view class, which is why other code names
    ''' them as AKTEST07View.ADRSIDTable and so on.
    ''' </summary>
    Public Class AKTEST07View

        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Backing fields for the view columns. All thirteen stay Nothing until CreateColumns
        ''' assigns them, so the read-only properties below return Nothing if read before that.
        ''' </summary>
        Protected _AKTEST07_GRUPPEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _AKTEST07_IHRZEICHENColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _AKTEST07_ADRSBEMERKUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The ADRSID_ and ANSPRECHPARTNER_ fields wrap columns of the child tables rather than of
        ''' AKTEST07 itself. The third child table, AKTEST07ST01, gets no view columns at all.
        ''' </summary>
        Protected _ADRSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSPRECHPARTNER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSPRECHPARTNER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSPRECHPARTNER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSPRECHPARTNER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Unfiltered view directly over an AKTEST07Table; CreateView uses this overload when it
        ''' receives no parent row. Every overload passes the same view name, "AKTE_AKTEST07", so
        ''' the name alone does not tell which parent a view was built for.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST07Table)
            MyBase.New("AKTE_AKTEST07", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads match the four row types that CreateView tests for: an
        ''' AKTE row view or table row, and an AKTEST07 row view or table row. The relation argument
        ''' is handed to the base class unchanged, together with the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST07", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST07", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets an AKTEST07 row, not only an AKTE row, act as the parent, with the relation chosen
        ''' by the caller.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST07", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST07Table.AKTEST07Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST07", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the view's column list from three tables looked up by name in _tables: the
        ''' AKTEST07 table itself and its ADRSID and ANSPRECHPARTNER children. The keys must match
        ''' the names passed to the table constructors ("AKTEST07", "ADRSID", "ANSPRECHPARTNER"),
        ''' and each lookup must yield a table of the declared type, because the typed column fields
        ''' are read from it right after.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim selfTable As AKTEST07Table = _tables.Value("AKTEST07")
            Dim adrsidChild As ADRSIDTable = _tables.Value("ADRSID")
            Dim ansprechpartnerChild As ANSPRECHPARTNERTable = _tables.Value("ANSPRECHPARTNER")
            ' Each view column gets a prefixed name (table name, underscore, column name). This
            ' keeps the equally named VALUE columns of the two child tables distinct, for example
            ' ADRSID_VALUE versus ANSPRECHPARTNER_VALUE.
            _AKTEST07_GRUPPEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST07_GRUPPE", selfTable.GRUPPEColumn)
            ' Columns are added in a fixed order: the three AKTEST07 columns, then five ADRSID
            ' columns, then five ANSPRECHPARTNER columns. Code that addresses view columns by
            ' position depends on this order.
            Columns.Add(_AKTEST07_GRUPPEColumn)
            _AKTEST07_IHRZEICHENColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST07_IHRZEICHEN", selfTable.IHRZEICHENColumn)
            Columns.Add(_AKTEST07_IHRZEICHENColumn)
            _AKTEST07_ADRSBEMERKUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST07_ADRSBEMERKUNG", selfTable.ADRSBEMERKUNGColumn)
            Columns.Add(_AKTEST07_ADRSBEMERKUNGColumn)
            ' From here on the source columns belong to the ADRSID child table. The children's
            ' PKEY, REFPKEY and IDX are not exposed in the view, and neither are the key and user
            ' columns of AKTEST07.
            _ADRSID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSID_VALUE", adrsidChild.VALUEColumn)
            Columns.Add(_ADRSID_VALUEColumn)
            _ADRSID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSID_VALUEFIC", adrsidChild.VALUEFICColumn)
            Columns.Add(_ADRSID_VALUEFICColumn)
            _ADRSID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSID_VALUEQMODE", adrsidChild.VALUEQMODEColumn)
            Columns.Add(_ADRSID_VALUEQMODEColumn)
            _ADRSID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", adrsidChild.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)
            _ADRSID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSID_VALUEDB", adrsidChild.VALUEDBColumn)
            Columns.Add(_ADRSID_VALUEDBColumn)
            ' The same five columns, in the same order, for the ANSPRECHPARTNER child table.
            _ANSPRECHPARTNER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPRECHPARTNER_VALUE", ansprechpartnerChild.VALUEColumn)
            Columns.Add(_ANSPRECHPARTNER_VALUEColumn)
            _ANSPRECHPARTNER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPRECHPARTNER_VALUEFIC", ansprechpartnerChild.VALUEFICColumn)
            Columns.Add(_ANSPRECHPARTNER_VALUEFICColumn)
            _ANSPRECHPARTNER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPRECHPARTNER_VALUEQMODE", ansprechpartnerChild.VALUEQMODEColumn)
            Columns.Add(_ANSPRECHPARTNER_VALUEQMODEColumn)
            _ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPRECHPARTNER_VALUEINFOCONDPARAM", ansprechpartnerChild.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn)
            _ANSPRECHPARTNER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPRECHPARTNER_VALUEDB", ansprechpartnerChild.VALUEDBColumn)
            Columns.Add(_ANSPRECHPARTNER_VALUEDBColumn)
        End Sub
        '''<summary>
        '''[parent column]
        ''' * **table:** AKTEST07
        ''' * **column:** GRUPPE
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property AKTEST07_GRUPPEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Like every column property below, this getter only hands back the field that
                ' CreateColumns assigned; it returns Nothing if read before that.
                Return _AKTEST07_GRUPPEColumn
            End Get
        End Property
        '''<summary>
        '''[parent column]
        ''' * **table:** AKTEST07
        ''' * **column:** IHRZEICHEN
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property AKTEST07_IHRZEICHENColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTEST07_IHRZEICHENColumn
            End Get
        End Property
        '''<summary>
        '''[parent column]
        ''' * **table:** AKTEST07
        ''' * **column:** ADRSBEMERKUNG
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property AKTEST07_ADRSBEMERKUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTEST07_ADRSBEMERKUNGColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ADRSID
        ''' * **column:** VALUE
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ADRSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ADRSID
        ''' * **column:** VALUEFIC
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ADRSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEFICColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ADRSID
        ''' * **column:** VALUEQMODE
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ADRSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEQMODEColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ADRSID
        ''' * **column:** VALUEINFOCONDPARAM
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ADRSID
        ''' * **column:** VALUEDB
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ADRSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEDBColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ANSPRECHPARTNER
        ''' * **column:** VALUE
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ANSPRECHPARTNER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ANSPRECHPARTNER_VALUEColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ANSPRECHPARTNER
        ''' * **column:** VALUEFIC
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ANSPRECHPARTNER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ANSPRECHPARTNER_VALUEFICColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ANSPRECHPARTNER
        ''' * **column:** VALUEQMODE
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ANSPRECHPARTNER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ANSPRECHPARTNER_VALUEQMODEColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ANSPRECHPARTNER
        ''' * **column:** VALUEINFOCONDPARAM
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        '''<summary>
        '''[child column]
        ''' * **table:** ANSPRECHPARTNER
        ''' * **column:** VALUEDB
        ''' * **original type:** String
        '''</summary>
        Public ReadOnly Property ANSPRECHPARTNER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ANSPRECHPARTNER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in the typed AKTEST07RowView. The DirectCast throws
        ''' InvalidCastException when the inner row is not an AKTEST07Row, so this view must be
        ''' built over AKTEST07 rows only.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST07RowView(Me, DirectCast(innerRow, AKTEST07Table.AKTEST07Row))
        End Function
        ''' <summary>
        ''' Reports the wrapper type that NewRow produces; the two must stay in step.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST07RowView)
            End Get
        End Property
        #Region ".....[ AKTEST07Table ].............................................................................................."

        ''' <summary>
        ''' Master table for AKTEST07 records. Only the public constructor, which takes the AKTE
        ''' parent table, also creates the child tables and the PKEY-to-REFPKEY relations. The
        ''' protected parameterless constructor serves Clone and builds the columns only.
        ''' </summary>
        Public Class AKTEST07Table

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each constructor creates these column objects once. The row accessors reach them
            ''' through the row's container, so they must not be replaced, and ReadOnly blocks that
            ''' after construction.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column; both constructors create it with a second argument
            ''' of 0, unlike the String columns.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly GRUPPEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IHRZEICHENColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ADRSBEMERKUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone. It creates no parent table, no child tables and no
            ''' relations, only the nine columns, followed by InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST07")
                ' PKEY is flagged as the primary key. InitRow writes each new row's RowIdentifier
                ' into the PrimaryKeyColumn.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                GRUPPEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GRUPPE")
                IHRZEICHENColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IHRZEICHEN")
                ADRSBEMERKUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ADRSBEMERKUNG")
                ' AddColumns must run after all nine fields are assigned, since it adds the field
                ' values by reference; a column still unassigned would be added as Nothing.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Full form, used when AKTEST07 hangs below an AKTE table; it repeats the column setup
            ''' of the parameterless constructor before adding children and relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST07", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                GRUPPEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GRUPPE")
                IHRZEICHENColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IHRZEICHEN")
                ADRSBEMERKUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ADRSBEMERKUNG")
                ' The order matters: columns first, then child tables, then relations. The
                ' relations look up child columns through Column(table name, column name), which
                ' can only find them once CreateChildTables has constructed those tables with this
                ' table as parent.
                AddColumns()
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The child accessors
                ' in AKTEST07Row use the same pairing when they look up children by REFPKEY =
                ' PKEY, so the two must stay consistent.
                CreateRelation("AKTEST07_AKTEST07ST01", Columns.Column("PKEY"), Column("AKTEST07ST01", "REFPKEY"), True)
                CreateRelation("AKTEST07_ADRSID", Columns.Column("PKEY"), Column("ADRSID", "REFPKEY"), True)
                CreateRelation("AKTEST07_ANSPRECHPARTNER", Columns.Column("PKEY"), Column("ANSPRECHPARTNER", "REFPKEY"), True)
                ' InitClass runs only after the relations exist. In the parameterless constructor
                ' there are no relations when it runs.
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through the protected constructor, so the new instance is built without child
            ''' tables or relations of its own before it is handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST07Table)
            End Function
            ''' <summary>
            ''' Adds the nine columns in declaration order; both constructors share this step.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(GRUPPEColumn)
                Columns.Add(IHRZEICHENColumn)
                Columns.Add(ADRSBEMERKUNGColumn)
            End Sub
            ''' <summary>
            ''' Constructs the AKTEST07ST01, ADRSID and ANSPRECHPARTNER tables, each with Me as
            ''' parent. The locals are not used afterwards; later code reaches these tables by name,
            ''' through Column(...), GetSafeChildTableProperties and the view's _tables. The method
            ''' is Overridable, but the constructor's relations still expect tables with exactly
            ''' these three names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim st01Child = New AKTEST07ST01View.AKTEST07ST01Table(Me)
                Dim adrsidChild = New AKTEST07View.ADRSIDTable(Me)
                Dim ansprechpartnerChild = New AKTEST07View.ANSPRECHPARTNERTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. No parent row gives
            ''' an unfiltered view over this table. AKTE and AKTEST07 rows, each as a row view or a
            ''' table row, get the matching overload, and any other row type falls back to the base
            ''' implementation. For example, passing an AKTEST07RowView selects the AKTEST07RowView
            ''' overload and forwards parentRelation unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST07View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST07View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST07View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then
                    Return New AKTEST07View(DirectCast(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST07View.AKTEST07Table.AKTEST07Row Then
                    Return New AKTEST07View(DirectCast(parentRow, AKTEST07View.AKTEST07Table.AKTEST07Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Seeds the primary key of every row created through NewRow with that row's
            ''' RowIdentifier, before the caller sees the row. REFPKEY, IDX and the data columns are
            ''' left for the caller to fill.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' New rows are typed AKTEST07Row and already carry their key from InitRow. This method
            ''' only returns the row; callers add it with AddRow, as the child accessors below do
            ''' for their own tables.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST07Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST07Row)
                End Get
            End Property
            ''' <summary>
            ''' AKTEST07 reports the MDTable kind, while both single-value child tables in this file
            ''' report DTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MDTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row of AKTEST07Table. Its scalar properties go through the column objects of
            ''' the owning table, and the region blocks add navigation to the three child tables,
            ''' keyed by this row's PKEY.
            ''' </summary>
            Public Class AKTEST07Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST07Table)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' Every accessor casts _container to AKTEST07Table to reach the column
                        ' object; a row whose container is another table type throws
                        ' InvalidCastException here.
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY and REFPKEYMAIN are plain stored strings here; no code in this table
                ''' sets them.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, AKTEST07Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, AKTEST07Table).IDXColumn, value)
                    End Set
                End Property
                Public Property GRUPPE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).GRUPPEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).GRUPPEColumn, value)
                    End Set
                End Property
                Public Property IHRZEICHEN As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).IHRZEICHENColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).IHRZEICHENColumn, value)
                    End Set
                End Property
                Public Property ADRSBEMERKUNG As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AKTEST07Table).ADRSBEMERKUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, AKTEST07Table).ADRSBEMERKUNGColumn, value)
                    End Set
                End Property
                #Region ".....[ AKTEST07ST01Table ]............................................................................"

                ''' <summary>
                ''' Default indexed property that returns the rowIndex-th AKTEST07ST01 child of this
                ''' row, taken in index order from the child table's REFPKEY index at key PKEY. When
                ''' fewer children exist it returns Nothing, unless ensureRow is True. In that case
                ''' it appends rows until the requested index is reachable and returns the last row
                ''' appended.
                ''' </summary>
                Default Public ReadOnly Property AKTEST07ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row
                    Get
                        ' Looks the child table up by name; the name must match the one under
                        ' which CreateChildTables created it.
                        Dim childTable As AKTEST07ST01View.AKTEST07ST01Table = GetSafeChildTableProperties("AKTEST07ST01")
                        Dim filtered As ObroFen.Data.Collections.ModelRowCollection =
                            childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' Count > rowIndex means the slot already exists. For example, with 3
                        ' children, indices 0 to 2 are returned directly and index 3 is not.
                        If filtered.Count > rowIndex Then
                            Return DirectCast(filtered.Item(rowIndex), AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row)
                        ElseIf ensureRow Then
                            Dim result As AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row
                            ' Each pass appends one child with a new GUID key, REFPKEY pointing at
                            ' this row, and IDX equal to the count before the add. Example: with
                            ' one existing child and rowIndex 2, the first pass adds IDX 1 and the
                            ' second adds IDX 2; the count then reaches 3 > 2 and the IDX 2 row is
                            ' returned. The condition re-reads filtered.Count, so it relies on the
                            ' collection returned by the index showing rows added through AddRow.
                            Do
                                result = childTable.NewRow()
                                ' ToString("N") gives 32 hex digits without hyphens, and this
                                ' overwrites whatever key NewRow gave the row.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY ties the new child to this
                                ' parent, both for the REFPKEY index lookup above and under the
                                ' AKTEST07_AKTEST07ST01 relation.
                                result.REFPKEY = PKEY
                                result.IDX = filtered.Count
                                childTable.AddRow(result)
                            Loop While filtered.Count <= rowIndex
                            Return result
                        End If
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Returns all AKTEST07ST01 children of this row, typed and in index order. Unlike
                ''' the indexer, it never creates rows.
                ''' </summary>
                Public ReadOnly Property AKTEST07ST01_Rows As IEnumerable(Of AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row)
                    Get
                        Dim childTable As AKTEST07ST01View.AKTEST07ST01Table = GetSafeChildTableProperties("AKTEST07ST01")
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).
                            AsEnumerable(Of AKTEST07ST01View.AKTEST07ST01Table.AKTEST07ST01Row)()
                    End Get
                End Property

                #End Region
                #Region ".....[ ADRSIDTable ]......................................................................................."

                ''' <summary>
                ''' Returns the ADRSID child of this row, creating and adding one if none exists, so
                ''' reading this property can change the data. Only the first match is used; if
                ''' several rows share this REFPKEY, the others are ignored.
                ''' </summary>
                Public ReadOnly Property ADRSID_Row As AKTEST07View.ADRSIDTable.ADRSIDRow
                    Get
                        Dim childTable As AKTEST07View.ADRSIDTable = GetSafeChildTableProperties("ADRSID")
                        Dim filtered As ObroFen.Data.Collections.ModelRowCollection =
                            childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If filtered.Count <> 0 Then
                            Return DirectCast(filtered.Item(0), AKTEST07View.ADRSIDTable.ADRSIDRow)
                        Else
                            ' The lazily created child gets a GUID key and REFPKEY = PKEY but no
                            ' data. IDX and the VALUE columns keep whatever the new row started
                            ' with until the ADRSID setter writes them.
                            Dim result As AKTEST07View.ADRSIDTable.ADRSIDRow = childTable.NewRow()
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Code value of the ADRSID child, stored in its VALUEDB column. Reading goes
                ''' through ADRSID_Row, so it also creates the child row when one is missing.
                ''' </summary>
                Public Property ADRSID As String
                    Get
                        Return ADRSID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates ADRSID_Row once, so the lookup or creation
                        ' happens a single time per assignment.
                        With ADRSID_Row
                            ' Writes only when Compare.String reports a difference, so assigning
                            ' the current value leaves both columns untouched. On a change, VALUE,
                            ' which ADRSID_DESC reads, is overwritten with the same raw value. For
                            ' example, setting "42" over "17" leaves VALUEDB = "42" and VALUE =
                            ' "42", whatever description VALUE held before.
                            If (Not (Compare.String(.VALUEDB, value))) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description text from the child's VALUE column. After each ADRSID assignment
                ''' that changes the value, it equals the code until something else writes VALUE.
                ''' Reading it also creates the child row when one is missing.
                ''' </summary>
                Public ReadOnly Property ADRSID_DESC As String
                    Get
                        Return ADRSID_Row.VALUE
                    End Get
                End Property

                #End Region
                #Region ".....[ ANSPRECHPARTNERTable ].............................................................................."

                ''' <summary>
                ''' Same get-or-create logic as ADRSID_Row, for the ANSPRECHPARTNER child table.
                ''' Reading it adds a child row when none is linked to this PKEY, and only the first
                ''' linked row is ever returned.
                ''' </summary>
                Public ReadOnly Property ANSPRECHPARTNER_Row As AKTEST07View.ANSPRECHPARTNERTable.ANSPRECHPARTNERRow
                    Get
                        Dim childTable As AKTEST07View.ANSPRECHPARTNERTable = GetSafeChildTableProperties("ANSPRECHPARTNER")
                        Dim filtered As ObroFen.Data.Collections.ModelRowCollection =
                            childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If filtered.Count <> 0 Then
                            Return DirectCast(filtered.Item(0), AKTEST07View.ANSPRECHPARTNERTable.ANSPRECHPARTNERRow)
                        Else
                            Dim result As AKTEST07View.ANSPRECHPARTNERTable.ANSPRECHPARTNERRow = childTable.NewRow()
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Mirrors ADRSID. The getter returns VALUEDB, and the setter writes VALUEDB and
                ''' VALUE together, only when Compare.String finds the new value different from the
                ''' stored one.
                ''' </summary>
                Public Property ANSPRECHPARTNER As String
                    Get
                        Return ANSPRECHPARTNER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates ANSPRECHPARTNER_Row once, so a missing child is
                        ' created only once per assignment.
                        With ANSPRECHPARTNER_Row
                            If (Not (Compare.String(.VALUEDB, value))) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE through ANSPRECHPARTNER_Row, so it also creates the child when one
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property ANSPRECHPARTNER_DESC As String
                    Get
                        Return ANSPRECHPARTNER_Row.VALUE
                    End Get
                End Property

                #End Region
            End Class

        End Class

        #End Region
        #Region ".....[ ADRSIDTable ].............................................................................................."

        ''' <summary>
        ''' Child table whose rows link to an AKTEST07 row through REFPKEY; AKTEST07Row reads only
        ''' the first linked row. VALUEDB carries the code and VALUE the display text, while the
        ''' other three VALUE columns are only passed through by the generic row and view
        ''' properties.
        ''' </summary>
        Public Class ADRSIDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form for Clone. The two constructors build the same eight columns and
            ''' differ only in whether a parent table is passed to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSID")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Called from AKTEST07Table.CreateChildTables with the new parent table.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST07View.AKTEST07Table)
                MyBase.New("ADRSID", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through the parentless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSIDTable)
            End Function
            ''' <summary>
            ''' Adds the eight columns in declaration order for both constructors; the fields must
            ''' all be assigned before this call.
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
            ''' Seeds PKEY with RowIdentifier. When AKTEST07Row.ADRSID_Row creates the row, it
            ''' overwrites this with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Returns an unattached ADRSIDRow. AKTEST07Row.ADRSID_Row sets its keys and then adds
            ''' it with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSIDRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSIDRow)
                End Get
            End Property
            ''' <summary>
            ''' DTable kind, the same as ANSPRECHPARTNERTable, whereas the parent table reports
            ''' MDTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row of ADRSIDTable. Each property casts _container to ADRSIDTable to get its
            ''' column, so it works only on rows owned by that table type.
            ''' </summary>
            Public Class ADRSIDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSIDTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, ADRSIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, ADRSIDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE holds the display text that AKTEST07Row.ADRSID_DESC reads and that the
                ''' view column ADRSID_VALUE wraps.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB holds the code that AKTEST07Row.ADRSID reads; the parent row's setter
                ''' keeps VALUE equal to it on each change.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ADRSIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ADRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        #End Region
        #Region ".....[ ANSPRECHPARTNERTable ].............................................................................."

        ''' <summary>
        ''' Same layout as ADRSIDTable, with identical eight columns, constructors and row logic,
        ''' under the table name ANSPRECHPARTNER. The view and AKTEST07Row treat both tables alike,
        ''' so the column sets must stay aligned.
        ''' </summary>
        Public Class ANSPRECHPARTNERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("ANSPRECHPARTNER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructed by AKTEST07Table.CreateChildTables; it is the form that passes a parent
            ''' to the base.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST07View.AKTEST07Table)
                MyBase.New("ANSPRECHPARTNER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ANSPRECHPARTNERTable)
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
            ''' Same key seeding as ADRSIDTable; AKTEST07Row.ANSPRECHPARTNER_Row replaces the key
            ''' with a GUID when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Returns an unattached row, which ANSPRECHPARTNER_Row adds after setting PKEY and
            ''' REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ANSPRECHPARTNERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ANSPRECHPARTNERRow)
                End Get
            End Property
            ''' <summary>
            ''' DTable kind, like ADRSIDTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row of ANSPRECHPARTNERTable; every accessor depends on _container being an
            ''' ANSPRECHPARTNERTable.
            ''' </summary>
            Public Class ANSPRECHPARTNERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ANSPRECHPARTNERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, ANSPRECHPARTNERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, ANSPRECHPARTNERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Display text, read by AKTEST07Row.ANSPRECHPARTNER_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Code value, read by AKTEST07Row.ANSPRECHPARTNER; the parent's setter copies
                ''' every change into VALUE as well.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ANSPRECHPARTNERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        #End Region
        #Region ".....[ AKTEST07RowView ]..........................................................................................."

        Partial Public Class AKTEST07RowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property reads and writes through a view column, casting _container to
            ''' AKTEST07View, and fails with InvalidCastException on any other container. The
            ''' DisplayName gives the caption; for the three AKTEST07 properties it is the bare
            ''' table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("GRUPPE")>
            Public Property AKTEST07_GRUPPE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).AKTEST07_GRUPPEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).AKTEST07_GRUPPEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IHRZEICHEN")>
            Public Property AKTEST07_IHRZEICHEN As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).AKTEST07_IHRZEICHENColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).AKTEST07_IHRZEICHENColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSBEMERKUNG")>
            Public Property AKTEST07_ADRSBEMERKUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).AKTEST07_ADRSBEMERKUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).AKTEST07_ADRSBEMERKUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as ADRSID_DESC because this view column wraps the child's VALUE column, the
            ''' same one that AKTEST07Row.ADRSID_DESC reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSID_DESC")>
            Public Property ADRSID_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM properties keep their prefixed
            ''' property names as captions.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")>
            Public Property ADRSID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")>
            Public Property ADRSID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")>
            Public Property ADRSID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown under the plain name ADRSID because it is the stored code, matching what
            ''' AKTEST07Row.ADRSID returns. This setter writes through the VALUEDB view column
            ''' alone; unlike AKTEST07Row.ADRSID, it does not copy the value into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSID")>
            Public Property ADRSID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ADRSID_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as ANSPRECHPARTNER_DESC because it wraps the child's VALUE column, which
            ''' AKTEST07Row.ANSPRECHPARTNER_DESC also reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANSPRECHPARTNER_DESC")>
            Public Property ANSPRECHPARTNER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ANSPRECHPARTNER_VALUEFIC")>
            Public Property ANSPRECHPARTNER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ANSPRECHPARTNER_VALUEQMODE")>
            Public Property ANSPRECHPARTNER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ANSPRECHPARTNER_VALUEINFOCONDPARAM")>
            Public Property ANSPRECHPARTNER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as ANSPRECHPARTNER because it is the stored code. Writing here sets VALUEDB
            ''' only and leaves VALUE as it was, unlike AKTEST07Row.ANSPRECHPARTNER.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANSPRECHPARTNER")>
            Public Property ANSPRECHPARTNER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST07View).ANSPRECHPARTNER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

        #End Region

    End Class

End Namespace
