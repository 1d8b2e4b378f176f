Namespace BaseTypes.PS.FILT
    Partial Public Class FILTView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Flat view over FILT plus five FILTCTRL value columns. Every field below is filled once
        ''' by CreateColumns.
        ''' </summary>
        Protected _FILT_ALLOWTEMPTABLESColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Each view field has the same element type as its table column: Integer for the four
        ''' Integer FILT columns and String for all others. Changing a column's type in FILTTable
        ''' therefore means changing its field here, its line in CreateColumns and its FILTRowView
        ''' accessor together.
        ''' </summary>
        Protected _FILT_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_CODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _FILT_DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _FILT_ENABLEVALUEOPERATIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _FILT_EXAMPLEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_HINTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' FILT_PKEY is built on FILTTable.PKEYColumn, the same column that FILTRow.PKEY reads.
        ''' FILTRow's caption, user-data and FILTCTRL accessors use that value to find their child
        ''' rows.
        ''' </summary>
        Protected _FILT_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_RELATIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_SQLTEMPTABLESColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_SUBQUERYCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_TEMPLATEFILENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILT_VERSIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The remaining five fields are built on FILTCTRLTable columns, not on FILTTable ones.
        ''' CreateColumns finds that table under the name FILTCTRL in _tables, and AddLoadedHandler
        ''' registers the same table as a second loadable.
        ''' </summary>
        Protected _FILTCTRL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILTCTRL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILTCTRL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILTCTRL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILTCTRL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Each call builds a new FILTTable on the document, together with its child tables and
        ''' relations.
        ''' </summary>
        Public Sub New(ByVal document As FILTDocument)
            ' All the work happens in the FILTTable constructor. This overload only passes the
            ' finished table on to the table-based constructor below.
            Me.New(New FILTTable(document))
        End Sub


        ''' <summary>
        ''' Wraps a FILTTable that already exists and builds nothing new, so several views can share
        ''' one table. "FILT" is the same string that CreateColumns later uses as its key into
        ''' _tables.
        ''' </summary>
        Public Sub New(ByVal mt As FILTTable)
            MyBase.New("FILT", mt)
        End Sub


        ''' <summary>
        ''' The two parent-row overloads differ only in the parent's type. This one takes a
        ''' FILTRowView and the next takes a raw FILTTable.FILTRow, and both pass "FILT" and the
        ''' relation unchanged to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As FILTRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("FILT", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Takes the inner table row instead of a row view. The relation argument is forwarded as
        ''' given, with no check here.
        ''' </summary>
        Public Sub New(ByVal parentRow As FILTTable.FILTRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("FILT", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds 22 view columns, 17 from FILT and 5 from FILTCTRL, and adds each to Columns right
        ''' after creating it. The FILT columns are added alphabetically, while FILTTable.AddColumns
        ''' starts with PKEY and uses another order, so the view's column order and the table's
        ''' column order do not match.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' CreateColumns expects _tables to hold "FILT" as a FILTTable and "FILTCTRL" as a
            ' FILTCTRLTable. CType throws InvalidCastException for an entry of another type.
            Dim _FILTTable = CType(_tables.Value("FILT"), FILTTable)

            ' FILTCTRLTable is nested in FILTCTRLView, while the two user-data tables are nested
            ' in FILTView itself. FILTCTRL is the only child table this method reads; the caption
            ' and user-data tables get no view columns.
            Dim _FILTCTRLTable = CType(_tables.Value("FILTCTRL"), FILTCTRLView.FILTCTRLTable)


            ' View column names carry the table prefix so FILT and FILTCTRL columns stay distinct.
            ' The last argument is the same value the table column is created with: 0 for
            ' integers, Nothing for strings.
            _FILT_ALLOWTEMPTABLESColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FILT_ALLOWTEMPTABLES", _FILTTable.ALLOWTEMPTABLESColumn, Nothing, 0)
            ' Each field is assigned before it is added. The public column properties return these
            ' fields, so on a view where CreateColumns has not yet run they return Nothing.
            Me.Columns.Add(_FILT_ALLOWTEMPTABLESColumn)


            _FILT_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_BEZEICHNUNG", _FILTTable.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_BEZEICHNUNGColumn)


            _FILT_CODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_CODE", _FILTTable.CODEColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_CODEColumn)


            _FILT_CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_CONTEXT", _FILTTable.CONTEXTColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_CONTEXTColumn)


            _FILT_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FILT_COPYMODE", _FILTTable.COPYMODEColumn, Nothing, 0)
            Me.Columns.Add(_FILT_COPYMODEColumn)


            _FILT_DESCRIPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_DESCRIPTION", _FILTTable.DESCRIPTIONColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_DESCRIPTIONColumn)


            _FILT_DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FILT_DOMAINRESTRICTION", _FILTTable.DOMAINRESTRICTIONColumn, Nothing, 0)
            Me.Columns.Add(_FILT_DOMAINRESTRICTIONColumn)


            _FILT_ENABLEVALUEOPERATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FILT_ENABLEVALUEOPERATION", _FILTTable.ENABLEVALUEOPERATIONColumn, Nothing, 0)
            Me.Columns.Add(_FILT_ENABLEVALUEOPERATIONColumn)


            _FILT_EXAMPLEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_EXAMPLE", _FILTTable.EXAMPLEColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_EXAMPLEColumn)


            _FILT_HINTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_HINT", _FILTTable.HINTColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_HINTColumn)


            ' The key column is added like any data column. Nothing in this method marks it as a
            ' key of the view, and FILTRowView offers it as a settable FILT_PKEY property.
            _FILT_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_PKEY", _FILTTable.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_PKEYColumn)


            _FILT_QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_QMODE", _FILTTable.QMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_QMODEColumn)


            _FILT_RELATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_RELATION", _FILTTable.RELATIONColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_RELATIONColumn)


            _FILT_SQLTEMPTABLESColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_SQLTEMPTABLES", _FILTTable.SQLTEMPTABLESColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_SQLTEMPTABLESColumn)


            _FILT_SUBQUERYCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_SUBQUERYCONTEXT", _FILTTable.SUBQUERYCONTEXTColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_SUBQUERYCONTEXTColumn)


            _FILT_TEMPLATEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_TEMPLATEFILENAME", _FILTTable.TEMPLATEFILENAMEColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_TEMPLATEFILENAMEColumn)


            _FILT_VERSIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_VERSION", _FILTTable.VERSIONColumn, Nothing, Nothing)
            Me.Columns.Add(_FILT_VERSIONColumn)


            ' These five columns come from the FILTCTRL child table, not from FILT.
            _FILTCTRL_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_VALUE", _FILTCTRLTable.VALUEColumn, Nothing, Nothing)
            ' The five FILTCTRL columns are added after every FILT column, so in Columns they
            ' always follow FILT_VERSION.
            Me.Columns.Add(_FILTCTRL_VALUEColumn)


            _FILTCTRL_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_VALUEDB", _FILTCTRLTable.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_FILTCTRL_VALUEDBColumn)


            _FILTCTRL_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_VALUEFIC", _FILTCTRLTable.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_FILTCTRL_VALUEFICColumn)


            _FILTCTRL_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_VALUEINFOCONDPARAM", _FILTCTRLTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_FILTCTRL_VALUEINFOCONDPARAMColumn)


            _FILTCTRL_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_VALUEQMODE", _FILTCTRLTable.VALUEQMODEColumn, Nothing, Nothing)
            ' This is the last of the 22 Add calls. A column added to FILTTable or FILTCTRLTable
            ' shows up in the view only after it gets its own field, a create-and-add pair here, a
            ' column property and a FILTRowView accessor.
            Me.Columns.Add(_FILTCTRL_VALUEQMODEColumn)
        End Sub


        ''' <summary>
        ''' The column properties only hand out the fields set in CreateColumns. None of them builds
        ''' or looks up a column itself.
        ''' </summary>
        Public ReadOnly Property FILT_ALLOWTEMPTABLESColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _FILT_ALLOWTEMPTABLESColumn
            End Get
        End Property
        Public ReadOnly Property FILT_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property FILT_CODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_CODEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_CONTEXTColumn
            End Get
        End Property
        Public ReadOnly Property FILT_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _FILT_COPYMODEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_DESCRIPTIONColumn
            End Get
        End Property
        Public ReadOnly Property FILT_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _FILT_DOMAINRESTRICTIONColumn
            End Get
        End Property
        Public ReadOnly Property FILT_ENABLEVALUEOPERATIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _FILT_ENABLEVALUEOPERATIONColumn
            End Get
        End Property
        Public ReadOnly Property FILT_EXAMPLEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_EXAMPLEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_HINTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_HINTColumn
            End Get
        End Property
        Public ReadOnly Property FILT_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property FILT_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_QMODEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_RELATIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_RELATIONColumn
            End Get
        End Property
        Public ReadOnly Property FILT_SQLTEMPTABLESColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_SQLTEMPTABLESColumn
            End Get
        End Property
        Public ReadOnly Property FILT_SUBQUERYCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_SUBQUERYCONTEXTColumn
            End Get
        End Property
        Public ReadOnly Property FILT_TEMPLATEFILENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_TEMPLATEFILENAMEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_VERSIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILT_VERSIONColumn
            End Get
        End Property
        ''' <summary>
        ''' The FILTCTRL_ properties return columns built on the FILTCTRL child table. FILTRowView
        ''' reads them through FILTCTRL_VALUE and its four sibling properties.
        ''' </summary>
        Public ReadOnly Property FILTCTRL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Overrides the base hook so the FILTCTRL table is registered too. It reads the table from
        ''' Tables, while CreateColumns reads _tables, and both use the key FILTCTRL.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)

            ' The base handler runs first, so the loadable passed in is registered before
            ' FILTCTRL. The second registration goes through the shared two-argument
            ' ModelView.AddLoadedHandler with Me as the view. Its CType to ILoadable throws
            ' InvalidCastException if the FILTCTRL entry does not implement that interface.
            MyBase.AddLoadedHandler(loadable)

            ' The base call handles the loadable passed in. This line adds the FILTCTRL table as
            ' well, because five view columns read from it.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Me.Tables.Value("FILTCTRL"), ObroFen.Interfaces.ILoadable))
        End Sub
        ''' <summary>
        ''' Wraps the inner table row in a FILTRowView bound to this view. FILTRowView's accessors
        ''' cast their container to FILTView, so a row view made here reaches the column fields of
        ''' the view that created it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' innerRow must be a FILTRow; any other row type throws InvalidCastException here.
            Return New FILTRowView(Me, CType(innerRow, FILTTable.FILTRow))
        End Function

        ''' <summary>
        ''' Names the same FILTRowView type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FILTRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table of saved filters. It owns the CAPTIONIDBER, USERDATAENIDBER, USERDATZUIDBER and
        ''' FILTCTRL child tables, each joined from its REFPKEY to PKEY.
        ''' </summary>
        Public Class FILTTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' PKEYColumn is the only FILT column flagged IsPKey. In both constructors String
            ''' columns get Nothing and Integer columns get 0 as their second constructor argument.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VERSIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly SUBQUERYCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RELATIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly SQLTEMPTABLESColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly CODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly TEMPLATEFILENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' ALLOWTEMPTABLES is the first of the four Integer columns, together with COPYMODE,
            ''' DOMAINRESTRICTION and ENABLEVALUEOPERATION. All four are given 0 in both
            ''' constructors.
            ''' </summary>
            Public ReadOnly ALLOWTEMPTABLESColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly HINTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly EXAMPLEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ENABLEVALUEOPERATIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)


            ''' <summary>
            ''' This constructor is used by Clone. It adds the columns only, with no document, child
            ''' tables or relations.
            ''' </summary>
            Protected Sub New()
                ' Clone builds its copy from this constructor, so the column names, types and
                ' defaults set here must stay the same as in the document constructor below.
                ' InitClone receives a table that has only these columns.
                MyBase.New("FILT")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                ' IsPKey is set before AddColumns puts PKEY into Columns, in this constructor and
                ' in the document constructor alike.
                PKEYColumn.IsPKey = True
                VERSIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VERSION", Nothing)
                CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CONTEXT", Nothing)
                SUBQUERYCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SUBQUERYCONTEXT", Nothing)
                RELATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RELATION", Nothing)
                SQLTEMPTABLESColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SQLTEMPTABLES", Nothing)
                CODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CODE", Nothing)
                DESCRIPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DESCRIPTION", Nothing)
                TEMPLATEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TEMPLATEFILENAME", Nothing)
                ALLOWTEMPTABLESColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ALLOWTEMPTABLES", 0)
                COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE", 0)
                DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
                HINTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HINT", Nothing)
                EXAMPLEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXAMPLE", Nothing)
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("QMODE", Nothing)
                ENABLEVALUEOPERATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ENABLEVALUEOPERATION", 0)
                ' Adds the seventeen columns in AddColumns order. This constructor then goes
                ' straight to InitClass, without CreateChildTables or the four CreateRelation
                ' calls.
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Builds the full table in a fixed order: columns, then child tables, then relations,
            ''' then InitClass. FILTView's document constructor reaches this overload.
            ''' </summary>
            Public Sub New(ByVal document As FILTDocument)
                MyBase.New("FILT", document)
                ' The column setup from here through ENABLEVALUEOPERATION repeats the
                ' parameterless constructor line for line. A change to one copy has to be made in
                ' the other as well.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                VERSIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VERSION", Nothing)
                CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CONTEXT", Nothing)
                SUBQUERYCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SUBQUERYCONTEXT", Nothing)
                RELATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RELATION", Nothing)
                SQLTEMPTABLESColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SQLTEMPTABLES", Nothing)
                CODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CODE", Nothing)
                DESCRIPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DESCRIPTION", Nothing)
                TEMPLATEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TEMPLATEFILENAME", Nothing)
                ALLOWTEMPTABLESColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ALLOWTEMPTABLES", 0)
                COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE", 0)
                DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
                HINTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HINT", Nothing)
                EXAMPLEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXAMPLE", Nothing)
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("QMODE", Nothing)
                ENABLEVALUEOPERATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ENABLEVALUEOPERATION", 0)
                ' Columns are added before the relations because CreateRelation looks up PKEY
                ' through Columns.Column.
                AddColumns()
                ' Child tables must exist before the relations below, which find them by name
                ' through Column("CAPTIONIDBER", "REFPKEY") and similar calls.
                CreateChildTables()

                ' Relationen 
                CreateRelation("FILT_CAPTIONIDBER", Columns.Column("PKEY"), Column("CAPTIONIDBER", "REFPKEY"), True)
                ' Each of the four relations links FILT.PKEY to a child table's REFPKEY and passes
                ' True as the last argument. This is the same pairing the FILTRow accessors use
                ' when they query a child index by REFPKEY with this row's PKEY.
                CreateRelation("FILT_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("FILT_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                ' FILTCTRL is joined the same way as the other three tables. FILTView's five
                ' FILTCTRL view columns and its extra AddLoadedHandler registration both expect
                ' this table to exist under that name.
                CreateRelation("FILT_FILTCTRL", Columns.Column("PKEY"), Column("FILTCTRL", "REFPKEY"), True)

                ' InitClass runs last here, as in the parameterless constructor. At this point the
                ' table already has its columns, child tables and relations.
                InitClass()
            End Sub


            ''' <summary>
            ''' Returns whatever InitClone produces from the bare table. It never calls the document
            ''' constructor.
            ''' </summary>
            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the parameterless constructor, so it has no child tables or
                ' relations of its own before InitClone runs.
                Return InitClone(New FILTTable())
            End Function


            ''' <summary>
            ''' Sets the table's column order, starting with PKEY and ending with
            ''' ENABLEVALUEOPERATION. Each constructor calls it once, after all seventeen column
            ''' fields are assigned.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(VERSIONColumn)
                Columns.Add(CONTEXTColumn)
                Columns.Add(SUBQUERYCONTEXTColumn)
                Columns.Add(RELATIONColumn)
                Columns.Add(SQLTEMPTABLESColumn)
                Columns.Add(CODEColumn)
                Columns.Add(DESCRIPTIONColumn)
                Columns.Add(TEMPLATEFILENAMEColumn)
                Columns.Add(ALLOWTEMPTABLESColumn)
                Columns.Add(COPYMODEColumn)
                Columns.Add(DOMAINRESTRICTIONColumn)
                Columns.Add(HINTColumn)
                Columns.Add(EXAMPLEColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(QMODEColumn)
                Columns.Add(ENABLEVALUEOPERATIONColumn)
            End Sub


            ''' <summary>
            ''' This method is Overridable, but right after it runs the document constructor finds
            ''' CAPTIONIDBER, USERDATAENIDBER, USERDATZUIDBER and FILTCTRL by name for its
            ''' relations. An override therefore still has to create all four tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Each child table is built with Me as its parent. The locals are not read again,
                ' so building them is the whole effect, and it is what lets the relations find the
                ' tables by name.
                Dim c1 = New CAPTIONIDBERView.CAPTIONIDBERTable(Me)
                ' USERDATAENIDBERTable and USERDATZUIDBERTable are nested in FILTView. The caption
                ' and FILTCTRL tables come from their own view types.
                Dim userDatEn = New FILTView.USERDATAENIDBERTable(Me)
                Dim userDatDe = New FILTView.USERDATZUIDBERTable(Me)
                Dim p = New FILTCTRLView.FILTCTRLTable(Me)

            End Sub


            ''' <summary>
            ''' Both arguments are ignored. The view is built from this table alone through
            ''' FILTView(FILTTable), with no parent row or relation.
            ''' </summary>
            Public Overloads Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New FILTView(Me)
            End Function


            ''' <summary>
            ''' NewRow calls this with a fresh FILTRow. The row is returned to the caller without
            ''' being added to the table.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new filter row gets initialPrimaryKeyValue as its key, unlike the user-data
                ' child tables, which use the row's RowIdentifier.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function


            ''' <summary>
            ''' Creates the row and gives it its key, but does not call AddRow. Adding the row is
            ''' left to the caller, as FILTRow's accessors do for the child tables.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FILTRow(Me))
            End Function


            ''' <summary>
            ''' Matches the FILTRow type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(FILTRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks FILT as a top-level table. The user-data tables below report ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property
            ''' <summary>
            ''' One filter row. Child rows created by its accessors take REFPKEY from this row's
            ''' PKEY at the moment they are created.
            ''' </summary>
            Public Class FILTRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The row keeps only its table. Every property fetches its column from that table
                ''' on each call, so a row holds no column references of its own.
                ''' </summary>
                Public Sub New(ByVal table As FILTTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' The child accessors below query their indexes with the value this returns at the
                ''' moment of each call. Child rows whose REFPKEY no longer equals it are not found
                ''' by them.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' The constructor accepts only a FILTTable, which is the type this cast
                        ' expects _container to be. The same cast appears in every accessor of
                        ' this row.
                        Return Me.Get(CType(_container, FILTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).PKEYColumn, value)
                    End Set
                End Property


                Public Property VERSION() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).VERSIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).VERSIONColumn, value)
                    End Set
                End Property


                Public Property CONTEXT() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).CONTEXTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).CONTEXTColumn, value)
                    End Set
                End Property


                Public Property SUBQUERYCONTEXT() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).SUBQUERYCONTEXTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).SUBQUERYCONTEXTColumn, value)
                    End Set
                End Property


                Public Property RELATION() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).RELATIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).RELATIONColumn, value)
                    End Set
                End Property


                Public Property SQLTEMPTABLES() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).SQLTEMPTABLESColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).SQLTEMPTABLESColumn, value)
                    End Set
                End Property


                Public Property CODE() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).CODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).CODEColumn, value)
                    End Set
                End Property


                Public Property DESCRIPTION() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).DESCRIPTIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).DESCRIPTIONColumn, value)
                    End Set
                End Property


                Public Property TEMPLATEFILENAME() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).TEMPLATEFILENAMEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).TEMPLATEFILENAMEColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Reading one of the four Integer accessors on a row where the value was never set
                ''' gives 0, the default of its column.
                ''' </summary>
                Public Property ALLOWTEMPTABLES() As Integer
                    Get
                        Return Me.Get(CType(_container, FILTTable).ALLOWTEMPTABLESColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, FILTTable).ALLOWTEMPTABLESColumn, value)
                    End Set
                End Property


                Public Property COPYMODE() As Integer
                    Get
                        Return Me.Get(CType(_container, FILTTable).COPYMODEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, FILTTable).COPYMODEColumn, value)
                    End Set
                End Property


                Public Property DOMAINRESTRICTION() As Integer
                    Get
                        Return Me.Get(CType(_container, FILTTable).DOMAINRESTRICTIONColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, FILTTable).DOMAINRESTRICTIONColumn, value)
                    End Set
                End Property


                Public Property HINT() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).HINTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).HINTColumn, value)
                    End Set
                End Property


                Public Property EXAMPLE() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).EXAMPLEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).EXAMPLEColumn, value)
                    End Set
                End Property


                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property


                Public Property QMODE() As String
                    Get
                        Return Me.Get(CType(_container, FILTTable).QMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FILTTable).QMODEColumn, value)
                    End Set
                End Property


                Public Property ENABLEVALUEOPERATION() As Integer
                    Get
                        Return Me.Get(CType(_container, FILTTable).ENABLEVALUEOPERATIONColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, FILTTable).ENABLEVALUEOPERATIONColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Default property: an Integer argument selects by position among this filter's
                ''' captions, and a String argument (next overload) selects by id. Without
                ''' ensureRow, a position past the end returns Nothing and adds nothing.
                ''' </summary>
                Default Public ReadOnly Property CAPTIONIDBER_Row(ByVal rowIndex As Integer,
                                        Optional ByVal ensureRow As Boolean = False) As CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow
                    Get
                        ' Looks up this filter's caption table by name among the row's child
                        ' tables and casts it. The CType fails if the table stored under
                        ' CAPTIONIDBER has another type.
                        Dim table = CType(GetSafeChildTableProperties("CAPTIONIDBER"), CAPTIONIDBERView.CAPTIONIDBERTable)
                        ' This index is keyed on REFPKEY alone, so Rows(PKEY) returns every
                        ' caption of this filter, whatever its IDDB.
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow
                        ' A negative rowIndex also takes this branch, since Count is never below
                        ' zero.
                        If idxRows.Count > rowIndex Then
                            ' rowIndex is a position in idxRows, not a lookup by the IDX column.
                            row = CType(idxRows.Item(rowIndex), CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                        ElseIf ensureRow Then
                            ' Missing rows are added until position rowIndex exists, so any gap
                            ' before it is filled too. With one existing caption and rowIndex 3,
                            ' rows with IDX 1, 2 and 3 are added and the row with IDX 3 is
                            ' returned. idxRows is fetched once and not fetched again, so the loop
                            ' ends only because its Count grows as AddRow adds rows.
                            Do
                                row = CType(table.NewRow(), CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                                ' Each new row gets a GUID key in N format, replacing any key
                                ' NewRow gave it.
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY is set before AddRow so the REFPKEY index files the new
                                ' row under this filter, which the loop condition depends on.
                                row.REFPKEY = Me.PKEY
                                ' IDX is the count before this row is added, so new rows continue
                                ' the numbering 0, 1, 2 … after the existing ones.
                                row.IDX = idxRows.Count
                                table.AddRow(row)
                            Loop While idxRows.Count <= rowIndex
                        Else
                            Return Nothing
                        End If
                        ' After a fill-up this is the last row created, the one at position
                        ' rowIndex.
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' CAPTIONEl(id, ...) uses this overload. Rows are looked up by REFPKEY and IDDB
                ''' together.
                ''' </summary>
                Default Public ReadOnly Property CAPTIONIDBER_Row(ByVal id As String,
                                        Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow
                    Get
                        Dim table = CType(GetSafeChildTableProperties("CAPTIONIDBER"), CAPTIONIDBERView.CAPTIONIDBERTable)
                        ' Matches on both the parent key and IDDB. skipRows picks the n-th row
                        ' with that id, counting from 0.
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id)
                        Dim row As CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow
                        ' For example, with two rows for id, skipRows 1 returns the second. With
                        ' skipRows 2 and ensureRow, one row with IDX 2 is added and returned,
                        ' because after it the count of 3 is no longer at or below 2.
                        If idxRows.Count > skipRows Then
                            ' With skipRows 0 this returns the first row that carries id. Later
                            ' rows with the same id are reached by raising skipRows.
                            row = CType(idxRows.Item(skipRows), CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                        ElseIf ensureRow Then
                            ' Same fill-up as the index overload, but counted only among rows that
                            ' already carry this id. With skipRows 1 and no row for the id, two
                            ' rows are added with IDX 0 and 1, and the second is returned.
                            Do
                                row = CType(table.NewRow(), CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY ties the row to this filter, so both the index overload
                                ' and the id overload of CAPTIONIDBER_Row can find it.
                                row.REFPKEY = Me.PKEY
                                ' IDX numbers rows within one id only, so it can equal the IDX of
                                ' a caption row that has another id.
                                row.IDX = idxRows.Count
                                ' IDDB is set before AddRow so the new row falls under the
                                ' (REFPKEY, IDDB) key that idxRows counts. Without it the loop
                                ' condition would not see the row.
                                row.IDDB = id
                                ' AddRow comes after all four fields are set, so the (REFPKEY,
                                ' IDDB) index sees the row's final values.
                                table.AddRow(row)
                            Loop While idxRows.Count <= skipRows
                        Else
                            Return Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Rows come in the order the index returns them. Nothing here sorts them by IDX.
                ''' </summary>
                Public ReadOnly Property CAPTIONIDBER_Rows As IEnumerable(Of CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                    Get
                        ' Never creates rows, so a filter without captions yields an empty
                        ' sequence. USERDATAENIDBER_Row, by contrast, adds a row when read.
                        Dim table = CType(GetSafeChildTableProperties("CAPTIONIDBER"), CAPTIONIDBERView.CAPTIONIDBERTable)
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn}).Rows(PKEY)
                        Return idxRows.AsEnumerable(Of CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' Returns only captions whose IDDB equals id, using the same two-column index as
                ''' the id overload of CAPTIONIDBER_Row.
                ''' </summary>
                Public ReadOnly Property CAPTIONIDBER_Rows(ByVal id As String) As IEnumerable(Of CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                    Get
                        Dim table = CType(GetSafeChildTableProperties("CAPTIONIDBER"), CAPTIONIDBERView.CAPTIONIDBERTable)
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id)
                        Return idxRows.AsEnumerable(Of CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' The getter never creates rows. The setter first creates any missing rows up to
                ''' index, then overwrites IDDB of the row at that position.
                ''' </summary>
                Public Property CAPTIONId(ByVal index As Integer) As String
                    Get
                        ' Reads through the index overload with ensureRow left at False, so a
                        ' missing position gives Nothing.
                        Dim row = CAPTIONIDBER_Row(index)
                        If row Is Nothing Then Return Nothing Else Return row.IDDB
                    End Get
                    Set(ByVal value As String)
                        ' For example, on a filter without captions, setting CAPTIONId(2) creates
                        ' rows with IDX 0, 1 and 2. Only the row with IDX 2 gets the IDDB value,
                        ' and the first two keep whatever IDDB NewRow gave them.
                        CAPTIONIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reading returns Nothing when no row matches. Only the setter adds a row, with
                ''' IDDB set to id.
                ''' </summary>
                Public Property CAPTIONEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Passes False for ensureRow explicitly, so the getter cannot add rows.
                        Dim row = CAPTIONIDBER_Row(id, False, skipRows)
                        If row Is Nothing Then Return Nothing Else Return row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Writes only VALUEDB. VALUE on the same row is not touched here, whereas
                        ' LastModifiedBy and Author set both.
                        CAPTIONIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the row at a position, whatever that row's IDDB is. Its setter
                ''' fills missing positions the same way CAPTIONId does.
                ''' </summary>
                Public Property CAPTIONEl(ByVal index As Integer) As String
                    Get
                        Dim row = CAPTIONIDBER_Row(index, False)
                        If row Is Nothing Then Return Nothing Else Return row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        CAPTIONIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


                Public ReadOnly Property USERDATAENIDBER_Row As FILTView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Reading this property creates the row when none exists. Even the getters
                        ' of LastModifiedBy and LastModifiedBy_DESC can add a row to the child
                        ' table. Only the first matching row is used, and any further rows with
                        ' the same REFPKEY are ignored.
                        Dim table = CType(GetSafeChildTableProperties("USERDATAENIDBER"), FILTView.USERDATAENIDBERTable)
                        ' Uses an index on REFPKEY alone, as for captions. This table also has an
                        ' IDDB column, but it plays no part in choosing the row.
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As FILTView.USERDATAENIDBERTable.USERDATAENIDBERRow
                        If idxRows.Count <> 0 Then
                            ' Position 0 of the index is taken as the record. When several rows
                            ' share a REFPKEY, the index order decides which one is used.
                            row = CType(idxRows.Item(0), FILTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' IDX is not set, so it keeps the column default of 0.
                            row = CType(table.NewRow(), FILTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The GUID in "N" format (32 hex digits, no hyphens) replaces the
                            ' RowIdentifier key that InitRow put there.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' Once the row is added, the next call finds it through the index and
                            ' returns it instead of creating another.
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property LastModifiedBy() As String
                    Get
                        ' On a filter with no record yet, this adds a row and returns its VALUEDB,
                        ' which no code here has set at that point.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is fetched before the comparison, so even setting the current
                        ' value can add a row when none exists.
                        Dim row = USERDATAENIDBER_Row
                        ' The value is written only when it differs from VALUEDB, so an unchanged
                        ' value leaves the row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE, which LastModifiedBy_DESC returns, gets the same raw value.
                            ' No display text is looked up here.
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE. For rows written through LastModifiedBy, VALUE holds the same
                ''' text as VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                Public ReadOnly Property USERDATZUIDBER_Row As FILTView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same create-on-read rule as USERDATAENIDBER_Row: reading Author or
                        ' Author_DESC adds the row when it is missing, and only the first matching
                        ' row is used.
                        Dim table = CType(GetSafeChildTableProperties("USERDATZUIDBER"), FILTView.USERDATZUIDBERTable)
                        ' Same first-row lookup as for USERDATAENIDBER. This accessor never
                        ' numbers rows by IDX.
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As FILTView.USERDATZUIDBERTable.USERDATZUIDBERRow
                        If idxRows.Count <> 0 Then
                            row = CType(idxRows.Item(0), FILTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            row = CType(table.NewRow(), FILTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' As in the USERDATAENIDBER case, adding the row lets later reads find
                            ' it. IDX stays at its column default of 0.
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property Author() As String
                    Get
                        ' Reading Author on a filter with no author record adds a row and returns
                        ' its unset VALUEDB.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is fetched before the comparison, so the setter creates the
                        ' record even when it then writes nothing.
                        Dim row = USERDATZUIDBER_Row
                        ' The value is written only when it differs from VALUEDB, so an unchanged
                        ' value leaves the row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE, which Author_DESC returns, gets the same raw value. No
                            ' display text is looked up here.
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' For rows written through Author, this returns the same text as Author.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same fill-up rule as CAPTIONIDBER_Row by index: missing positions up to rowIndex
                ''' are created, each with IDX equal to its position.
                ''' </summary>
                Public ReadOnly Property FILTCTRL_Row(ByVal rowIndex As Integer,
                                        Optional ByVal ensureRow As Boolean = False) As FILTCTRLView.FILTCTRLTable.FILTCTRLRow
                    Get
                        ' Looks up this filter's FILTCTRL rows by REFPKEY only. This class has no
                        ' id-keyed accessor for FILTCTRL.
                        Dim table = CType(GetSafeChildTableProperties("FILTCTRL"), FILTCTRLView.FILTCTRLTable)
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn}).Rows(PKEY)
                        Dim row As FILTCTRLView.FILTCTRLTable.FILTCTRLRow
                        If idxRows.Count > rowIndex Then
                            ' rowIndex is a position in idxRows, not a lookup by IDX.
                            row = CType(idxRows.Item(rowIndex), FILTCTRLView.FILTCTRLTable.FILTCTRLRow)
                        ElseIf ensureRow Then
                            Do
                                row = CType(table.NewRow(), FILTCTRLView.FILTCTRLTable.FILTCTRLRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' IDX is the number of this filter's FILTCTRL rows before the add.
                                ' Filling three positions from empty gives IDX 0, 1 and 2.
                                row.IDX = idxRows.Count
                                ' AddRow makes idxRows grow, which ends the loop once position
                                ' rowIndex exists.
                                table.AddRow(row)
                            Loop While idxRows.Count <= rowIndex
                        Else
                            ' Without ensureRow, a missing position returns Nothing and leaves the
                            ' table unchanged.
                            Return Nothing
                        End If
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Rows come in the order the index returns them. Nothing here sorts them by IDX.
                ''' </summary>
                Public ReadOnly Property FILTCTRL_Rows As IEnumerable(Of FILTCTRLView.FILTCTRLTable.FILTCTRLRow)
                    Get
                        ' Read-only and never creates rows, so a filter with no FILTCTRL rows
                        ' yields an empty sequence.
                        Dim table = CType(GetSafeChildTableProperties("FILTCTRL"), FILTCTRLView.FILTCTRLTable)
                        Dim idxRows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() _
                                                        {table.REFPKEYColumn}).Rows(PKEY)
                        Return idxRows.AsEnumerable(Of FILTCTRLView.FILTCTRLTable.FILTCTRLRow)
                    End Get
                End Property
            End Class


        End Class


        ''' <summary>
        ''' Child table holding the last-editor record of a filter, reached through LastModifiedBy
        ''' and LastModifiedBy_DESC. FILTRow reads and writes only its first row for a given
        ''' REFPKEY.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Of these thirteen columns, FILTRow writes only PKEY, REFPKEY, VALUE and VALUEDB, and
            ''' reads only VALUE and VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX defaults to 0, and USERDATAENIDBER_Row leaves it there.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Only Clone builds this table without a parent table. Its column list must stay the
            ''' same as in the parent constructor below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Takes the owning FILTTable, and FILTTable.CreateChildTables calls it with Me. This
            ''' table defines only columns, with no relations or child tables of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As FILTTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Clone passes a table without a parent to InitClone.
            ''' </summary>
            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function


            ''' <summary>
            ''' Sets the column order: the two key columns, then IDX, then the five ID columns, then
            ''' the five VALUE columns.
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
                ' Gives each new row a key at once. Rows created through the FILTRow accessors
                ' then overwrite it with a GUID.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Returns a row that has not been added. USERDATAENIDBER_Row calls AddRow after
            ''' setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property
            ''' <summary>
            ''' Typed accessors over the thirteen columns. Each casts _container to
            ''' USERDATAENIDBERTable to reach its column field.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the owning filter's PKEY, and USERDATAENIDBER_Row in
                        ' FILTRow finds its record by this column.
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE and VALUEDB are the pair that LastModifiedBy and LastModifiedBy_DESC use.
                ''' FILTRow does not touch the other VALUE columns.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class


        End Class


        ''' <summary>
        ''' Child table holding the author record of a filter, reached through Author and
        ''' Author_DESC. FILTRow reads and writes only its first row for a given REFPKEY.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Same thirteen columns as USERDATAENIDBERTable, in the same order. Beyond their names
            ''' and row types, the two tables differ in which FILTRow properties use them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Constructor without a parent table, reached through Clone. Its column list repeats
            ''' the one in the parent constructor below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' FILTTable.CreateChildTables calls this with the owning table. Only columns are set
            ''' up here.
            ''' </summary>
            Public Sub New(ByVal parentTable As FILTTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


            Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function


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
                ' Gives each new row a key at once. Rows created through the FILTRow accessors
                ' then overwrite it with a GUID.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Returns a row that has not been added. USERDATZUIDBER_Row adds it after setting its
            ''' keys.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property
            ''' <summary>
            ''' Each accessor casts _container to USERDATZUIDBERTable to reach its column field.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the owning filter's PKEY, and USERDATZUIDBER_Row in
                        ' FILTRow finds the author record by this column.
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Author returns and writes VALUEDB, and VALUE feeds Author_DESC.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class


        End Class


        Partial Public Class FILTRowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' DisplayName drops the FILT_ prefix, so these properties show under the table's own
            ''' column names. The FILTCTRL properties further down keep their prefix or carry other
            ''' captions.
            ''' </summary>
            <System.ComponentModel.DisplayName("ALLOWTEMPTABLES")> _
            Public Property FILT_ALLOWTEMPTABLES() As Integer
                Get
                    ' Each accessor casts _container to FILTView and passes one of its column
                    ' fields. The row view must therefore belong to a FILTView whose CreateColumns
                    ' has run, or the field passed is still Nothing.
                    Return Me.Get(Of Integer)(CType(_container, FILTView).FILT_ALLOWTEMPTABLESColumn)
                End Get
                Set(ByVal value As Integer)
                    ' Set(Of Integer) takes the view column, not FILTTable.ALLOWTEMPTABLESColumn.
                    Me.Set(Of Integer)(CType(_container, FILTView).FILT_ALLOWTEMPTABLESColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property FILT_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_BEZEICHNUNGColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("CODE")> _
            Public Property FILT_CODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_CODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_CODEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("CONTEXT")> _
            Public Property FILT_CONTEXT() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_CONTEXTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_CONTEXTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The four Integer columns use Get(Of Integer) and Set(Of Integer). That type argument
            ''' must match the view column, which is ModelColumn(Of Integer, Integer) for all four.
            ''' </summary>
            <System.ComponentModel.DisplayName("COPYMODE")> _
            Public Property FILT_COPYMODE() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, FILTView).FILT_COPYMODEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, FILTView).FILT_COPYMODEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("DESCRIPTION")> _
            Public Property FILT_DESCRIPTION() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_DESCRIPTIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_DESCRIPTIONColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("DOMAINRESTRICTION")> _
            Public Property FILT_DOMAINRESTRICTION() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, FILTView).FILT_DOMAINRESTRICTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, FILTView).FILT_DOMAINRESTRICTIONColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("ENABLEVALUEOPERATION")> _
            Public Property FILT_ENABLEVALUEOPERATION() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, FILTView).FILT_ENABLEVALUEOPERATIONColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, FILTView).FILT_ENABLEVALUEOPERATIONColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("EXAMPLE")> _
            Public Property FILT_EXAMPLE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_EXAMPLEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_EXAMPLEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("HINT")> _
            Public Property FILT_HINT() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_HINTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_HINTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' This property is built on the FILT key column, the value that FILTRow's child
            ''' accessors query by.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property FILT_PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_PKEYColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("QMODE")> _
            Public Property FILT_QMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_QMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_QMODEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("RELATION")> _
            Public Property FILT_RELATION() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_RELATIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_RELATIONColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("SQLTEMPTABLES")> _
            Public Property FILT_SQLTEMPTABLES() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_SQLTEMPTABLESColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_SQLTEMPTABLESColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("SUBQUERYCONTEXT")> _
            Public Property FILT_SUBQUERYCONTEXT() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_SUBQUERYCONTEXTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_SUBQUERYCONTEXTColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("TEMPLATEFILENAME")> _
            Public Property FILT_TEMPLATEFILENAME() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_TEMPLATEFILENAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_TEMPLATEFILENAMEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("VERSION")> _
            Public Property FILT_VERSION() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILT_VERSIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILT_VERSIONColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUE is captioned FILTCTRL_DESC and VALUEDB is captioned FILTCTRL. This is the same
            ''' raw/description split as LastModifiedBy and LastModifiedBy_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILTCTRL_DESC")> _
            Public Property FILTCTRL_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILTCTRL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILTCTRL_VALUEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("FILTCTRL")> _
            Public Property FILTCTRL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILTCTRL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILTCTRL_VALUEDBColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("FILTCTRL_VALUEFIC")> _
            Public Property FILTCTRL_VALUEFIC() As String
                Get
                    ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE keep their full FILTCTRL_ names
                    ' as captions, unlike VALUE and VALUEDB.
                    Return Me.Get(Of String)(CType(_container, FILTView).FILTCTRL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILTCTRL_VALUEFICColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("FILTCTRL_VALUEINFOCONDPARAM")> _
            Public Property FILTCTRL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FILTView).FILTCTRL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILTCTRL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("FILTCTRL_VALUEQMODE")> _
            Public Property FILTCTRL_VALUEQMODE() As String
                Get
                    ' Last of the five FILTCTRL-based properties. Like the other four, it reads
                    ' the view column that CreateColumns built on FILTCTRLTable.
                    Return Me.Get(Of String)(CType(_container, FILTView).FILTCTRL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FILTView).FILTCTRL_VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
