Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PM.DECI

    Partial Public Class DECIST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These fields are assigned only in CreateColumns. The read-only properties below return
        ''' them as they stand.
        ''' </summary>
        Protected _DECIST02_CHECKEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        ''' <summary>
        ''' Typed as ModelColumn(Of Date, Date) to match the Date source column TARGETDATE.
        ''' DECIST02RowView casts this field to ModelColumn(Of Date) on every get and set, so a
        ''' change to its type has to keep that cast valid.
        ''' </summary>
        Protected _DECIST02_TARGETDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' The fields from here through _ANSWERIDBER_VALUEQMODEColumn all take their source column
        ''' from the ANSWERIDBER child table. They are declared, and added in CreateColumns, in
        ''' alphabetical order of the source column name. That is not the order
        ''' ANSWERIDBERTable.AddColumns uses, which runs ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB.
        ''' </summary>
        Protected _ANSWERIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' View column over ANSWERIDBER.VALUE. The row view shows it under the label
        ''' ANSWERIDBER_DESC, and the next field, over VALUEDB, under the label ANSWERIDBER.
        ''' </summary>
        Protected _ANSWERIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ANSWERIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The fields from here to the end of the list read from the QUESTION child table. VALUE1
        ''' and VALUE2 are the two QUESTION columns that QUESTIONTable.AddColumns tags with a
        ''' ColFunction extended property. The DECIST02Row.QUESTION setter clears both of them on
        ''' the QUESTION row whenever the question changes.
        ''' </summary>
        Protected _QUESTION_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUESTION_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUESTION_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUESTION_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUESTION_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUESTION_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUESTION_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor uses the view name "DECI_DECIST02", whether the view is rooted on the
        ''' table or on a DECI or DECIST02 parent row.
        ''' </summary>
        Public Sub New(mt As DECIST02Table)
            ' Root constructor: the view sits directly on a DECIST02Table, with no parent row and
            ' no relation. DECIST02Table.CreateView takes this path when its parentRow argument is
            ' Nothing.
            MyBase.New("DECI_DECIST02", mt)
        End Sub

        ''' <summary>
        ''' Used when the parent is a DECI row view. The relation is handed to the base unchanged,
        ''' and CreateView passes its own parentRelation argument here.
        ''' </summary>
        Public Sub New(ByVal parentRow As DECIView.DECIRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("DECI_DECIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload, but for a plain DECIRow of DECITable. CreateView reaches
        ''' it only when parentRow is a DECIRow and the DECIRowView test before it has failed.
        ''' </summary>
        Public Sub New(ByVal parentRow As DECIView.DECITable.DECIRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("DECI_DECIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A DECIST02 row can itself act as parent, as row view or as table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As DECIST02View.DECIST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            ' CreateView selects this overload only after both DECI type tests have failed. A
            ' DECIST02RowView parent therefore reaches here.
            MyBase.New("DECI_DECIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Last typed overload. CreateView handles Nothing and four parent types, and any other
        ''' parent row goes to the base CreateView instead of one of these constructors.
        ''' </summary>
        Public Sub New(ByVal parentRow As DECIST02View.DECIST02Table.DECIST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("DECI_DECIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flattened grid columns. "DECIST02", "ANSWERIDBER" and "QUESTION" must each
        ''' resolve in _tables to a table of the matching type, because every column below reads its
        ''' source column from one of them.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' If _tables gives Nothing for a key, CType returns Nothing, and the first column
            ' access on that table below throws NullReferenceException. An object of another table
            ' type throws InvalidCastException here instead.
            Dim t_0_DECIST02 As DECIST02Table = CType(Me._tables("DECIST02"), DECIST02Table)
            ' t_1_ANSWERIDBER supplies ten view columns. Of its thirteen columns, only PKEY,
            ' REFPKEY and IDX are left out of the view.
            Dim t_1_ANSWERIDBER As ANSWERIDBERTable = CType(Me._tables("ANSWERIDBER"), ANSWERIDBERTable)
            ' t_2_QUESTION supplies the last seven view columns. Of QUESTIONTable's ten columns,
            ' PKEY, REFPKEY and IDX are not exposed here.
            Dim t_2_QUESTION As QUESTIONTable = CType(Me._tables("QUESTION"), QUESTIONTable)
            ' Each view column is named after its source table, then an underscore, then the
            ' column name. DECIST02RowView reaches these columns only through the typed fields set
            ' here.
            Me._DECIST02_CHECKEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("DECIST02_CHECKED", t_0_DECIST02.CHECKEDColumn, Nothing)
            ' Of DECIST02Table's eight columns, only CHECKED and TARGETDATE appear in the view.
            ' PKEY, REFPKEY, REFPKEYMAIN, IDX, USERDATZUIDBER and USERDATAENIDBER do not. The view
            ' gets 2 + 10 + 7 = 19 columns in all.
            Me.Columns.Add(Me._DECIST02_CHECKEDColumn)
            ' The view column's Date type matches the source TARGETDATE column, whose default is
            ' Date.MinValue.
            Me._DECIST02_TARGETDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("DECIST02_TARGETDATE", t_0_DECIST02.TARGETDATEColumn, Nothing)
            ' Each field is assigned before its Columns.Add call. The typed property and the
            ' Columns entry therefore refer to the same column object.
            Me.Columns.Add(Me._DECIST02_TARGETDATEColumn)
            ' First ANSWERIDBER column. DECIST02Row.ANSWERIDBER_Row reads and creates only the
            ' first ANSWERIDBER row per PKEY, and these view columns all read from that table.
            Me._ANSWERIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_ID", t_1_ANSWERIDBER.IDColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_IDColumn)
            Me._ANSWERIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_IDDB", t_1_ANSWERIDBER.IDDBColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_IDDBColumn)
            Me._ANSWERIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_IDFIC", t_1_ANSWERIDBER.IDFICColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_IDFICColumn)
            Me._ANSWERIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_IDINFOCONDPARAM", t_1_ANSWERIDBER.IDINFOCONDPARAMColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_IDINFOCONDPARAMColumn)
            Me._ANSWERIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_IDQMODE", t_1_ANSWERIDBER.IDQMODEColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_IDQMODEColumn)
            ' Source of the row view property labelled ANSWERIDBER_DESC. DECIST02Row.ANSWERIDBER
            ' writes this VALUE column together with VALUEDB.
            Me._ANSWERIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_VALUE", t_1_ANSWERIDBER.VALUEColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_VALUEColumn)
            ' Source of the row view property labelled ANSWERIDBER. This is the VALUEDB column
            ' that the DECIST02Row.ANSWERIDBER getter reads.
            Me._ANSWERIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_VALUEDB", t_1_ANSWERIDBER.VALUEDBColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_VALUEDBColumn)
            Me._ANSWERIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_VALUEFIC", t_1_ANSWERIDBER.VALUEFICColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_VALUEFICColumn)
            Me._ANSWERIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_VALUEINFOCONDPARAM", t_1_ANSWERIDBER.VALUEINFOCONDPARAMColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_VALUEINFOCONDPARAMColumn)
            Me._ANSWERIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSWERIDBER_VALUEQMODE", t_1_ANSWERIDBER.VALUEQMODEColumn, Nothing)
            Me.Columns.Add(Me._ANSWERIDBER_VALUEQMODEColumn)
            ' Source of the row view property labelled QUESTION_DESC. It reads the same
            ' QUESTION.VALUE column that DECIST02Row.QUESTION_DESC returns.
            Me._QUESTION_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUE", t_2_QUESTION.VALUEColumn, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUEColumn)
            ' The source cells of VALUE1 and VALUE2 are set to Nothing by the DECIST02Row.QUESTION
            ' setter whenever the stored question changes.
            Me._QUESTION_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUE1", t_2_QUESTION.VALUE1Column, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUE1Column)
            Me._QUESTION_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUE2", t_2_QUESTION.VALUE2Column, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUE2Column)
            ' Source of the row view property labelled QUESTION. It reads the same VALUEDB column
            ' that DECIST02Row.QUESTION returns.
            Me._QUESTION_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUEDB", t_2_QUESTION.VALUEDBColumn, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUEDBColumn)
            Me._QUESTION_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUEFIC", t_2_QUESTION.VALUEFICColumn, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUEFICColumn)
            Me._QUESTION_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUEINFOCONDPARAM", t_2_QUESTION.VALUEINFOCONDPARAMColumn, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUEINFOCONDPARAMColumn)
            ' Last of the 19 view columns, one for each Protected field declared above.
            Me._QUESTION_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUESTION_VALUEQMODE", t_2_QUESTION.VALUEQMODEColumn, Nothing)
            Me.Columns.Add(Me._QUESTION_VALUEQMODEColumn)
        End Sub

        Public ReadOnly Property DECIST02_CHECKEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                ' DECIST02RowView.DECIST02_CHECKED goes through this property on every get and
                ' set. It returns Nothing until CreateColumns has run, so the row view depends on
                ' that call having happened first.
                Return Me._DECIST02_CHECKEDColumn
            End Get
        End Property

        Public ReadOnly Property DECIST02_TARGETDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                ' Read by DECIST02RowView.DECIST02_TARGETDATE, which casts the result to
                ' ModelColumn(Of Date).
                Return Me._DECIST02_TARGETDATEColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' DECIST02RowView.ANSWERIDBER_VALUE goes through this property. In the grid that
                ' property is labelled ANSWERIDBER_DESC, not by its own name.
                Return Me._ANSWERIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' DECIST02RowView.ANSWERIDBER_VALUEDB goes through this property. In the grid that
                ' property is labelled ANSWERIDBER.
                Return Me._ANSWERIDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ANSWERIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ANSWERIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' DECIST02RowView.QUESTION_VALUE, labelled QUESTION_DESC, reads and writes through
                ' this property.
                Return Me._QUESTION_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._QUESTION_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._QUESTION_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' DECIST02RowView.QUESTION_VALUEDB, labelled QUESTION, reads and writes through
                ' this property.
                Return Me._QUESTION_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._QUESTION_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._QUESTION_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property QUESTION_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Like the other eighteen column properties, this getter only returns its field
                ' and never creates the column itself.
                Return Me._QUESTION_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a DECIST02Row, or the cast fails.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Each call builds a new DECIST02RowView around the inner row and passes Me as the
            ' first argument. The row view's accessors cast their _container to DECIST02View, so
            ' wrapping with another view type would break them.
            Return New DECIST02View.DECIST02RowView(Me, CType(innerRow, DECIST02Table.DECIST02Row))
        End Function

        ''' <summary>
        ''' Matches the row type that NewRow wraps.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the row view type, not DECIST02Table.DECIST02Row, which is the table's
                ' own RowType.
                Return GetType(DECIST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of checklist items. Its three child tables are sub-items (DECIST02ST01), QUESTION
        ''' and ANSWERIDBER, each linked back through REFPKEY.
        ''' </summary>
        Public Class DECIST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The ReadOnly column fields are assigned once in each constructor. The DECIST02Row
            ''' accessors reach the columns only through these fields, never by name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY of a DECIST02 row. This row's own child lookups use its PKEY, so this value
            ''' plays no part in finding its QUESTION, ANSWERIDBER or sub-item rows.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Integer with default 0. In this code, only the DECIST02ST01_Row indexer writes an
            ''' IDX, and it writes it on the sub-item rows, not on DECIST02 rows.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' Stored as Short, and the matching view column uses the same Short type for the grid.
            ''' </summary>
            Public ReadOnly CHECKEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short)
            Public ReadOnly TARGETDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date)

            ''' <summary>
            ''' Parentless constructor. It builds the columns only, with no child tables and no
            ''' relations. Clone starts from it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DECIST02")
                ' PKEY is the only column marked IsPKey, and InitRow fills it through
                ' PrimaryKeyColumn.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.CHECKEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("CHECKED", 0)
                ' TARGETDATE defaults to Date.MinValue, and CHECKED and IDX default to 0. String
                ' columns default to Nothing.
                Me.TARGETDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("TARGETDATE", Date.MinValue)
                ' AddColumns must run after every column field is assigned, because it adds the
                ' fields as they stand. Called earlier, it would pass Nothing to Columns.Add.
                Me.AddColumns()
                ' InitClass runs last in both constructors, after all eight columns are in
                ' Columns.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table under a DECI table. It adds the columns, creates the three
            ''' child tables, links them by PKEY to REFPKEY, and then calls InitClass. The relations
            ''' need both the columns and the child tables, so this order matters.
            ''' </summary>
            Public Sub New(parentTable As DECIView.DECITable)
                ' The parent here is a DECITable. The child tables below receive Me as their
                ' parent in turn, so the chain runs DECI, then DECIST02, then QUESTION,
                ' ANSWERIDBER and DECIST02ST01.
                MyBase.New("DECIST02", parentTable)
                ' This column setup repeats the parentless constructor line for line. A column
                ' added to one must also be added to the other and to AddColumns, or Clone copies
                ' would have a different set of columns.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.CHECKEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("CHECKED", 0)
                Me.TARGETDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("TARGETDATE", Date.MinValue)
                ' AddColumns comes before the relations because Me.Columns("PKEY") looks the key
                ' column up in Columns.
                Me.AddColumns()
                ' The child tables must exist before the relations below, which look up each
                ' child's REFPKEY column by table name.
                Me.CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The DECIST02Row
                ' child getters look children up by the same REFPKEY, so relations and getters
                ' agree only while children store the parent's PKEY there.
                Me.CreateRelation("DECIST02_DECIST02ST01", Me.Columns("PKEY"), Me("DECIST02ST01", "REFPKEY"), True)
                ' Joins PKEY to QUESTION.REFPKEY, the same pair QUESTION_Row uses for its index
                ' lookup.
                Me.CreateRelation("DECIST02_QUESTION", Me.Columns("PKEY"), Me("QUESTION", "REFPKEY"), True)
                ' Joins PKEY to ANSWERIDBER.REFPKEY, the pair ANSWERIDBER_Row uses.
                Me.CreateRelation("DECIST02_ANSWERIDBER", Me.Columns("PKEY"), Me("ANSWERIDBER", "REFPKEY"), True)
                ' Here InitClass sees the columns, the child tables and the three relations. In
                ' the parentless constructor it sees only the columns.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built on the parentless constructor, so whatever it holds beyond the
            ''' columns comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new table comes from the parentless constructor and has no child tables, so
                ' the copy holds only what InitClone adds to it.
                Return Me.InitClone(New DECIST02View.DECIST02Table())
            End Function

            ''' <summary>
            ''' Adds the eight column fields to Columns in a fixed order: keys first, then IDX,
            ''' CHECKED and TARGETDATE.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.CHECKEDColumn)
                Me.Columns.Add(Me.TARGETDATEColumn)
            End Sub

            ''' <summary>
            ''' This method is Overridable, but the parented constructor calls it and then looks up
            ''' DECIST02ST01, QUESTION and ANSWERIDBER by name. An override must still create tables
            ''' under those three names, or the CreateRelation calls fail.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The locals are discarded. The later lookups by name (Me("QUESTION", "REFPKEY"),
                ' GetSafeChildTableProperties) still find these tables, so each constructor
                ' attaches its table to this parent.
                Dim st01ChildTable As New DECIST02ST01View.DECIST02ST01Table(Me)
                ' QUESTIONTable and ANSWERIDBERTable are nested in DECIST02View, while the
                ' sub-item table comes from DECIST02ST01View.
                Dim questionChildTable As New DECIST02View.QUESTIONTable(Me)
                Dim answerChildTable As New DECIST02View.ANSWERIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Every typed branch builds a DECIST02View. The branch is chosen only by the runtime
            ''' type of parentRow.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                ' Dispatch by parent type. Nothing gives a view rooted on this table. DECI and
                ' DECIST02 parents, as row or row view, get the matching constructor, and any
                ' other type goes to the base.
                If parentRow Is Nothing Then
                    result = New DECIST02View(Me)
                ElseIf TypeOf parentRow Is DECIView.DECIRowView Then
                    ' The row view test comes before the DECIRow test. Each CType succeeds because
                    ' the TypeOf test above it has already matched.
                    result = New DECIST02View(CType(parentRow, DECIView.DECIRowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIView.DECITable.DECIRow Then
                    result = New DECIST02View(CType(parentRow, DECIView.DECITable.DECIRow), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02RowView Then
                    result = New DECIST02View(CType(parentRow, DECIST02View.DECIST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02Table.DECIST02Row Then
                    result = New DECIST02View(CType(parentRow, DECIST02View.DECIST02Table.DECIST02Row), parentRelation)
                Else
                    ' Any other parent type goes to the base CreateView with the same two
                    ' arguments.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                ' A single Return after the If chain, so every branch leaves result assigned.
                Return result
            End Function

            ''' <summary>
            ''' Each new row gets its RowIdentifier as PKEY, so it has a key before any caller sets
            ''' one. The child getters of DECIST02Row overwrite that key with a GUID on the child
            ''' rows they create.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Example: a new row whose RowIdentifier is r has PKEY r when NewRow returns it,
                ' and keeps it unless a caller overwrites PKEY.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow does not call AddRow. The DECIST02Row child getters show the full sequence:
            ''' NewRow, set the keys, then AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Rows are created through InitRow, so PKEY is filled before the caller sees the
                ' row.
                Return Me.InitRow(New DECIST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DECIST02Table.DECIST02Row)
                End Get
            End Property

            ''' <summary>
            ''' The main table reports GridSearchResult, while its QUESTION and ANSWERIDBER children
            ''' report Standard.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The view built from this table reports DECIST02RowView as its RowType, while
                    ' the table reports DECIST02Row.
                    Return PatConstants.enumTableKind.GridSearchResult
                End Get
            End Property

            ''' <summary>
            ''' Typed row of DECIST02Table. Every accessor casts _container to DECIST02Table, so the
            ''' row must belong to that table type.
            ''' </summary>
            Public Class DECIST02Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Building a row with this constructor skips InitRow. Only DECIST02Table.NewRow
                ''' puts RowIdentifier into PKEY.
                ''' </summary>
                Public Sub New(table As DECIST02View.DECIST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every child getter finds its children by this PKEY. Changing it after children
                ''' exist leaves them under the old key, so the getters stop finding them, and
                ''' QUESTION_Row and ANSWERIDBER_Row then add new ones.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, DECIST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, DECIST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, DECIST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, DECIST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, DECIST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, DECIST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This row's own REFPKEY. None of the getters below reads it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, DECIST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, DECIST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, DECIST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, DECIST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds 0 unless a caller sets it. The indexer below sets IDX only on the sub-item
                ''' rows it creates.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container, DECIST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container, DECIST02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property CHECKED As Short
                    Get
                        Return MyBase.Get(Of Short)(CType(Me._container, DECIST02Table).CHECKEDColumn)
                    End Get
                    Set(ByVal value As Short)
                        MyBase.Set(Of Short)(CType(Me._container, DECIST02Table).CHECKEDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns Date.MinValue while TARGETDATE has not been set, which is the column
                ''' default.
                ''' </summary>
                Public Property TARGETDATE As Date
                    Get
                        Return MyBase.Get(Of Date)(CType(Me._container, DECIST02Table).TARGETDATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        MyBase.Set(Of Date)(CType(Me._container, DECIST02Table).TARGETDATEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zero-based access to the sub-item rows whose REFPKEY equals this row's PKEY, in
                ''' the order the REFPKEY index returns them. Without ensureRow a missing position
                ''' yields Nothing. With ensureRow the gap is filled, so the requested position
                ''' exists afterwards.
                ''' </summary>
                Default Public Overloads ReadOnly Property DECIST02ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row
                    Get
                        ' The child table is looked up by the name "DECIST02ST01" and must be a
                        ' DECIST02ST01Table for the cast to succeed.
                        Dim t As DECIST02ST01View.DECIST02ST01Table = CType(MyBase.GetSafeChildTableProperties("DECIST02ST01"), DECIST02ST01View.DECIST02ST01Table)

                        ' The With target is evaluated once, so the Count checks and the loop
                        ' condition all read this one row collection for Me.PKEY. The loop ends
                        ' only because AddRow makes each new row show up in that same collection;
                        ' a copy taken at lookup time would never reach rowIndex.
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            ' Example: with three sub-items for this PKEY, rowIndex 1 returns the
                            ' second one and adds nothing, whatever ensureRow says.
                            If .Count > rowIndex Then
                                ' The row is cast to DECIST02ST01Row, so the index must hold rows
                                ' of that type.
                                Return CType(.Item(rowIndex), DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row)
                            ElseIf ensureRow Then
                                ' Declared outside the Do so that the row from the final pass is
                                ' still in scope after Loop Until.
                                Dim result As DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row
                                ' Example: with no sub-items and rowIndex 2, the loop runs three
                                ' times, adding rows with IDX 0, 1 and 2, and stops when Count is
                                ' 3. With one existing sub-item, it runs twice and adds IDX 1 and
                                ' 2.
                                Do
                                    ' t.NewRow is the sub-item table's own NewRow, and its result
                                    ' must cast to DECIST02ST01Row.
                                    result = CType(t.NewRow, DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row)
                                    ' "N" gives 32 hex digits without hyphens. It replaces the
                                    ' RowIdentifier key that InitRow put in PKEY.
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    ' REFPKEY must equal this row's PKEY, or the new row would not
                                    ' join this index and the loop count would not grow.
                                    result.REFPKEY = Me.PKEY
                                    ' IDX is read before AddRow raises the count, so it equals the
                                    ' position the row takes.
                                    result.IDX = .Count
                                    ' AddRow is what makes .Count grow. Because it runs after
                                    ' REFPKEY is set, the new row lands under this PKEY.
                                    t.AddRow(result)
                                Loop Until .Count > rowIndex
                                ' The last row added is the one at rowIndex.
                                Return result
                            End If
                        End With

                        ' Reached only when the position is missing and ensureRow is False.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns the sub-item rows whose REFPKEY is this row's PKEY, and is empty when
                ''' there are none. Unlike the indexer, this getter adds no rows itself.
                ''' </summary>
                Public ReadOnly Property DECIST02ST01_Rows As IEnumerable(Of DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row)
                    Get
                        ' Same lookup by name and cast as the indexer. The cast throws if the
                        ' DECIST02ST01 child is of another table type.
                        Dim t As DECIST02ST01View.DECIST02ST01Table = CType(MyBase.GetSafeChildTableProperties("DECIST02ST01"), DECIST02ST01View.DECIST02ST01Table)
                        ' AsEnumerable(Of ...) types the index rows as DECIST02ST01Row. Nothing is
                        ' created or filtered further here.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Reading creates. When no QUESTION row references this PKEY yet, one is added to
                ''' the child table, so even the QUESTION and QUESTION_DESC getters change the data.
                ''' Only the first referencing row is used, and any further rows with the same
                ''' REFPKEY are ignored here.
                ''' </summary>
                Public ReadOnly Property QUESTION_Row As QUESTIONTable.QUESTIONRow
                    Get
                        Dim t As QUESTIONTable = CType(MyBase.GetSafeChildTableProperties("QUESTION"), QUESTIONTable)

                        ' The REFPKEY index groups QUESTION rows by parent key, so this lookup
                        ' finds every QUESTION row that points at this row's PKEY.
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count <> 0 Then
                                ' Example: if two QUESTION rows share this REFPKEY, the one at
                                ' position 0 of the index is returned every time, and the other is
                                ' never reached through this property.
                                Return CType(.Item(0), QUESTIONTable.QUESTIONRow)
                            Else
                                ' The new row gets only PKEY and REFPKEY. Every other column keeps
                                ' its default.
                                Dim result As QUESTIONTable.QUESTIONRow = CType(t.NewRow, QUESTIONTable.QUESTIONRow)
                                ' Each call that reaches this branch adds exactly one row, so the
                                ' next read finds it and takes the Count <> 0 branch.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY before AddRow lets the index see the link at the
                                ' moment the row is added.
                                result.REFPKEY = Me.PKEY
                                ' The row is added before it is returned, so callers always get a
                                ' row that is already in the QUESTION table. IDX is left at 0.
                                t.AddRow(result)
                                Return result
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' The stored value lives in VALUEDB, and QUESTION_DESC reads VALUE.
                ''' </summary>
                Public Property QUESTION As String
                    Get
                        ' Reading goes through QUESTION_Row. On a row with no QUESTION child, it
                        ' adds one and returns that child's VALUEDB, which is Nothing by default.
                        Return Me.QUESTION_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The setter reads QUESTION_Row too, so even a write on a row with no
                        ' QUESTION child first creates that child.
                        With Me.QUESTION_Row
                            ' Nothing is written when Compare.String reports the values equal, so
                            ' setting the same question again keeps VALUE1 and VALUE2.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' Example: with VALUEDB "A" and VALUE1 "x", setting QUESTION to
                                ' "B" leaves VALUEDB "B", VALUE "B", VALUE1 Nothing and VALUE2
                                ' Nothing. Setting "B" again changes nothing.
                                .VALUEDB = value
                                ' VALUE receives the same value as VALUEDB, so QUESTION_DESC
                                ' matches QUESTION until something else rewrites VALUE.
                                .VALUE = value
                                ' VALUE1 and VALUE2 are cleared on every real change, so values
                                ' set for the old question do not carry over to the new one.
                                .VALUE1 = Nothing
                                ' All four writes go to the same QUESTION row, the first one for
                                ' this PKEY.
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property QUESTION_DESC As String
                    Get
                        ' Reads VALUE, which the QUESTION setter keeps equal to VALUEDB. Like
                        ' QUESTION, this getter can add a QUESTION row.
                        Return Me.QUESTION_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same rule as QUESTION_Row. Reading adds an ANSWERIDBER row when none references
                ''' this PKEY, and only the first referencing row is used.
                ''' </summary>
                Public ReadOnly Property ANSWERIDBER_Row As ANSWERIDBERTable.ANSWERIDBERRow
                    Get
                        ' The ANSWERIDBER child is found by name and cast. An object of another
                        ' table type throws InvalidCastException.
                        Dim t As ANSWERIDBERTable = CType(MyBase.GetSafeChildTableProperties("ANSWERIDBER"), ANSWERIDBERTable)

                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count <> 0 Then
                                ' Example: with two ANSWERIDBER rows under this PKEY, the first in
                                ' index order is returned and the second is ignored.
                                Return CType(.Item(0), ANSWERIDBERTable.ANSWERIDBERRow)
                            Else
                                ' ANSWERIDBERTable.NewRow runs InitRow, so the row starts with its
                                ' RowIdentifier as PKEY, and the GUID below replaces it before
                                ' AddRow.
                                Dim result As ANSWERIDBERTable.ANSWERIDBERRow = CType(t.NewRow, ANSWERIDBERTable.ANSWERIDBERRow)
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' With REFPKEY set to this PKEY, the next read finds this row
                                ' through the index instead of adding another.
                                result.REFPKEY = Me.PKEY
                                ' The row joins the table before it is returned. IDX stays at 0
                                ' because this path never sets it.
                                t.AddRow(result)
                                Return result
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' The stored answer lives in VALUEDB, and ANSWERIDBER_DESC reads VALUE. Unlike
                ''' QUESTION, a change here clears no other column.
                ''' </summary>
                Public Property ANSWERIDBER As String
                    Get
                        ' Reading can add a row, exactly as ANSWERIDBER_Row does.
                        Return Me.ANSWERIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Even a write on a row with no ANSWERIDBER child first creates that
                        ' child.
                        With Me.ANSWERIDBER_Row
                            ' A value that Compare.String treats as equal writes nothing.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' Example: with VALUEDB "a", setting "b" writes "b" to both
                                ' VALUEDB and VALUE, while ID, IDDB and the other columns keep
                                ' their values.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property ANSWERIDBER_DESC As String
                    Get
                        ' Reads VALUE, which the ANSWERIDBER setter keeps equal to VALUEDB.
                        ' Reading it can add an ANSWERIDBER row.
                        Return Me.ANSWERIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Answer child table of DECIST02. DECIST02Row creates and reads only the first row per
        ''' parent PKEY.
        ''' </summary>
        Public Class ANSWERIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Thirteen column fields, each assigned once per constructor and reached by the
            ''' ANSWERIDBERRow accessors.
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
            ''' Parentless constructor used by Clone. It builds the same columns as the parented
            ''' one.
            ''' </summary>
            Protected Sub New()
                ' The table name is the same string that DECIST02Table passes to CreateRelation
                ' and that DECIST02Row uses in GetSafeChildTableProperties.
                MyBase.New("ANSWERIDBER")
                ' PKEY is the only column here with IsPKey set, and it is the column InitRow fills
                ' through PrimaryKeyColumn.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' As in DECIST02Table, AddColumns runs only after every column field is assigned.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Unlike DECIST02Table, this constructor creates no child tables and no relations. The
            ''' link to the parent is made by DECIST02Table's own constructor.
            ''' </summary>
            Public Sub New(parentTable As DECIST02View.DECIST02Table)
                MyBase.New("ANSWERIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns and then InitClass, the same order as in the parentless constructor.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the parentless constructor and gets the same thirteen
                ' columns.
                Return Me.InitClone(New DECIST02View.ANSWERIDBERTable())
            End Function

            ''' <summary>
            ''' Keys come first, then IDX, then the five ID columns, then the five VALUE columns.
            ''' </summary>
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

            ''' <summary>
            ''' The new row's RowIdentifier becomes its PKEY, and the DECIST02Row getters replace it
            ''' with a GUID when they create the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Example: a row created by DECIST02Row.ANSWERIDBER_Row gets its RowIdentifier
                ' here, then a GUID in PKEY before AddRow.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' NewRow only builds and initializes the row. Adding it to the table is left to
                ' the caller.
                Return Me.InitRow(New ANSWERIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ANSWERIDBERTable.ANSWERIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Standard, the same kind QUESTIONTable reports.
                    Return PatConstants.enumTableKind.Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ANSWERIDBERTable. Every accessor casts _container to ANSWERIDBERTable.
            ''' </summary>
            Public Class ANSWERIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row built directly with this constructor skips InitRow, so its PKEY is not
                ''' filled from RowIdentifier.
                ''' </summary>
                Public Sub New(table As DECIST02View.ANSWERIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' DECIST02Row.ANSWERIDBER_Row stores a GUID string in this column for the rows it
                ''' creates.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent DECIST02 row's PKEY. The REFPKEY index and the
                ''' DECIST02_ANSWERIDBER relation both rely on it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Rows added by DECIST02Row.ANSWERIDBER_Row keep IDX at 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container, ANSWERIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container, ANSWERIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Exposed in the view as ANSWERIDBER_ID. Nothing in the DECIST02Row answer setter
                ''' touches it.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written by the DECIST02Row.ANSWERIDBER setter together with VALUEDB, and read
                ''' back by ANSWERIDBER_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by DECIST02Row.ANSWERIDBER. Its setter writes here only when Compare.String
                ''' reports a difference.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, ANSWERIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Question child table of DECIST02. DECIST02Row creates and reads only the first row per
        ''' parent PKEY.
        ''' </summary>
        Public Class QUESTIONTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Ten column fields. VALUE1 and VALUE2 carry the ColFunction tags set in AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor used by Clone. It builds the same columns as the parented
            ''' one, including the ColFunction tags set in AddColumns.
            ''' </summary>
            Protected Sub New()
                ' The name "QUESTION" matches the string that DECIST02Table uses in CreateRelation
                ' and that DECIST02Row uses for the child lookup.
                MyBase.New("QUESTION")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
                ' The ColFunction tags are set inside AddColumns, so they exist once this call
                ' returns.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' No child tables or relations are created here. DECIST02Table's constructor makes the
            ''' relation from its PKEY to this table's REFPKEY.
            ''' </summary>
            Public Sub New(parentTable As DECIST02View.DECIST02Table)
                MyBase.New("QUESTION", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Because the parentless constructor also calls AddColumns, the copy carries the
                ' same MAX and MIN tags.
                Return Me.InitClone(New DECIST02View.QUESTIONTable())
            End Function

            ''' <summary>
            ''' Adds the ten columns in order and tags VALUE1 and VALUE2 as each is added.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                ' VALUE1 is tagged with ColFunction "MAX" and VALUE2 with "MIN". These tags are
                ' the only difference between the two column setups.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "MAX"
                Me.Columns.Add(Me.VALUE2Column)
                ' The tag is set right after the column is added, matching how VALUE1 is handled.
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "MIN"
            End Sub

            ''' <summary>
            ''' The new row's RowIdentifier becomes its PKEY, and the DECIST02Row getters replace it
            ''' with a GUID when they create the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Example: a row created by DECIST02Row.QUESTION_Row gets its RowIdentifier as
                ' PKEY here, then a GUID before AddRow.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' As in the other tables, NewRow does not add the row; QUESTION_Row calls AddRow
                ' itself.
                Return Me.InitRow(New QUESTIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(QUESTIONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row of QUESTIONTable. Every accessor casts _container to QUESTIONTable.
            ''' </summary>
            Public Class QUESTIONRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row built directly with this constructor skips InitRow and gets no PKEY from
                ''' RowIdentifier.
                ''' </summary>
                Public Sub New(table As DECIST02View.QUESTIONTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Rows created by DECIST02Row.QUESTION_Row hold a GUID string here.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent DECIST02 row's PKEY, the key of the REFPKEY index that
                ''' QUESTION_Row searches.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Left at 0 for rows created by QUESTION_Row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container, QUESTIONTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container, QUESTIONTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The DECIST02Row.QUESTION setter writes this column together with VALUEDB, and
                ''' QUESTION_DESC reads it.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the stored question that DECIST02Row.QUESTION returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The DECIST02Row.QUESTION setter sets this to Nothing whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like VALUE1, this is cleared by the DECIST02Row.QUESTION setter on every real
                ''' change of the question.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container, QUESTIONTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(Of String)(CType(Me._container, QUESTIONTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class DECIST02RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The grid label drops the DECIST02_ prefix. The value type Short and its default of 0
            ''' come from the CHECKED table column.
            ''' </summary>
            <DisplayName("CHECKED")>
            Public Property DECIST02_CHECKED As Short
                Get
                    ' Double cast: _container to DECIST02View for the typed field, then that field
                    ' to ModelColumn(Of Short) for Get. A row view held by any other view type
                    ' throws InvalidCastException.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).DECIST02_CHECKEDColumn, ObroFen.Data.Generic.ModelColumn(Of Short)))
                End Get
                Set(ByVal value As Short)
                    ' The setter writes through the view column. It does not go through a
                    ' DECIST02Row property.
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).DECIST02_CHECKEDColumn, ObroFen.Data.Generic.ModelColumn(Of Short)), value)
                End Set
            End Property

            ''' <summary>
            ''' The default of Date.MinValue comes from the TARGETDATE table column and stands for
            ''' no date set.
            ''' </summary>
            <DisplayName("TARGETDATE")>
            Public Property DECIST02_TARGETDATE As Date
                Get
                    ' Returns Date.MinValue when the underlying TARGETDATE has no date set.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).DECIST02_TARGETDATEColumn, ObroFen.Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).DECIST02_TARGETDATEColumn, ObroFen.Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_ID")>
            Public Property ANSWERIDBER_ID As String
                Get
                    ' Reads the view column over ANSWERIDBER.ID, whose source rows DECIST02Row
                    ' links by REFPKEY.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_IDDB")>
            Public Property ANSWERIDBER_IDDB As String
                Get
                    ' The grid label matches the property name, as it does for every ANSWERIDBER
                    ' property except VALUE and VALUEDB.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_IDFIC")>
            Public Property ANSWERIDBER_IDFIC As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_IDINFOCONDPARAM")>
            Public Property ANSWERIDBER_IDINFOCONDPARAM As String
                Get
                    ' Same double-cast pattern as the other accessors, over the IDINFOCONDPARAM
                    ' view column.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_IDQMODE")>
            Public Property ANSWERIDBER_IDQMODE As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_IDQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE appears under "ANSWERIDBER_DESC" and VALUEDB under "ANSWERIDBER", the same
            ''' split as the DECIST02Row properties ANSWERIDBER_DESC and ANSWERIDBER.
            ''' </summary>
            <DisplayName("ANSWERIDBER_DESC")>
            Public Property ANSWERIDBER_VALUE As String
                Get
                    ' A grid edit here writes only VALUE. VALUEDB, shown as ANSWERIDBER, keeps its
                    ' own value.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' This grid column is labelled "ANSWERIDBER". Its setter does not call
            ''' DECIST02Row.ANSWERIDBER, so that property's copy to VALUE is not part of this path.
            ''' </summary>
            <DisplayName("ANSWERIDBER")>
            Public Property ANSWERIDBER_VALUEDB As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' A grid edit here writes VALUEDB alone. No Compare.String check runs on this
                    ' path.
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_VALUEFIC")>
            Public Property ANSWERIDBER_VALUEFIC As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_VALUEINFOCONDPARAM")>
            Public Property ANSWERIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ANSWERIDBER_VALUEQMODE")>
            Public Property ANSWERIDBER_VALUEQMODE As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).ANSWERIDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE appears under "QUESTION_DESC" and VALUEDB under "QUESTION", the same split as
            ''' the DECIST02Row properties QUESTION_DESC and QUESTION.
            ''' </summary>
            <DisplayName("QUESTION_DESC")>
            Public Property QUESTION_VALUE As String
                Get
                    ' Writing here changes only the QUESTION VALUE view column, so QUESTION_DESC
                    ' and QUESTION can then differ.
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("QUESTION_VALUE1")>
            Public Property QUESTION_VALUE1 As String
                Get
                    ' Grid column over VALUE1, whose source column carries the ColFunction tag
                    ' "MAX".
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("QUESTION_VALUE2")>
            Public Property QUESTION_VALUE2 As String
                Get
                    ' Grid column over VALUE2, whose source column carries the ColFunction tag
                    ' "MIN".
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' This grid column is labelled "QUESTION". Its setter writes only this view column and
            ''' does not call DECIST02Row.QUESTION, so that property's copy to VALUE and its reset
            ''' of VALUE1 and VALUE2 are not part of this path.
            ''' </summary>
            <DisplayName("QUESTION")>
            Public Property QUESTION_VALUEDB As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The write goes only to the QUESTION VALUEDB view column.
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("QUESTION_VALUEFIC")>
            Public Property QUESTION_VALUEFIC As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("QUESTION_VALUEINFOCONDPARAM")>
            Public Property QUESTION_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("QUESTION_VALUEQMODE")>
            Public Property QUESTION_VALUEQMODE As String
                Get
                    Return MyBase.Get(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Last of the nineteen row view properties. Each one reads its column through
                    ' the typed property on DECIST02View.
                    MyBase.Set(CType(CType(MyBase.[_container], DECIST02View).QUESTION_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
