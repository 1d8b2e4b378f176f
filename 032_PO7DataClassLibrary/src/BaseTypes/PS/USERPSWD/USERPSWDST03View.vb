' Declares a typed model view that joins the USERPSWDST03 table with its CONTEXT and QERYPKEY
' child tables, together with the typed table, row and row-view classes it is built from.
' USERPSWDST03Table is constructed under a USERPSWDView.USERPSWDTable parent. It builds both child
' tables and links each child's REFPKEY to its own PKEY. CreateColumns then looks the three tables
' up by name and wraps selected columns of each in view columns. CreateView picks a view
' constructor from the runtime type of the parent row, and NewRow wraps each inner USERPSWDST03Row
' in a USERPSWDST03RowView that reads and writes through those view columns. On the table row,
' CONTEXT and QERYPKEY go through CONTEXT_Row and QERYPKEY_Row, which find the child row whose
' REFPKEY equals the row's PKEY and add one when none exists, so reading them can change the child
' tables.
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.USERPSWD
    Partial Public Class USERPSWDST03View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column instances"
        ''' <summary>
        ''' Each field holds a view column built in CreateColumns and is returned unchanged by the
        ''' read-only property of the same name without the leading underscore; they are assigned
        ''' nowhere else, so until CreateColumns has run those properties return Nothing.
        ''' </summary>
        Protected _USERPSWDST03_STARTSETTINGColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST03_CONTEXTGROUPColumn As ModelColumn(Of String, String)
        Protected _USERPSWDST03_CONTEXTSPECIFICColumn As ModelColumn(Of String, String)
        Protected _USERPSWDST03_LASTACITVEMENUITEMColumn As ModelColumn(Of String, String)
        Protected _USERPSWDST03_LASTMENUWIDTHColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The seven CONTEXT_ fields wrap columns of the CONTEXT child table, including VALUE1 and
        ''' VALUE2, the two columns tagged with a ColFunction extended property in
        ''' CONTEXTTable.AddColumns.
        ''' </summary>
        Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' The QERYPKEY_ fields cover five columns only, because QERYPKEYTable defines no VALUE1 or
        ''' VALUE2 column to wrap.
        ''' </summary>
        Protected _QERYPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "inherited Constructors (from base table)"
        ''' <summary>
        ''' Builds a view directly over a main table with no parent row; CreateView uses this
        ''' overload when it is called without a parent. Every constructor passes the same name
        ''' "USERPSWD_USERPSWDST03" to the base, so the view name does not depend on where it was
        ''' opened from.
        ''' </summary>
        Public Sub New(ByVal mt As USERPSWDST03Table)
            MyBase.New("USERPSWD_USERPSWDST03", mt)
        End Sub

        ''' <summary>
        ''' Constructor für BaseTypeRow
        ''' </summary>
        ''' <param name="parentRow">parent datarow</param>
        ''' <param name="relation">Relation Parent/Child</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
            ' Opens the view beneath a row view of USERPSWDView; the parent row and the relation
            ' are handed to the base constructor unchanged.
            MyBase.New("USERPSWD_USERPSWDST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a parent that is a plain USERPSWDTable row rather than its row view;
        ''' CreateView chooses among these four overloads by the runtime type of the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view of this same view as parent, so the view can also be opened beneath
        ''' one of its own rows through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDST03RowView, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but for the bare USERPSWDST03Row that sits underneath a
        ''' row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERPSWDST03Table.USERPSWDST03Row, ByVal relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST03", parentRow, relation)
        End Sub


#End Region

        ''' <summary>
        ''' Reads the three tables from _tables by the keys "USERPSWDST03", "CONTEXT" and
        ''' "QERYPKEY", the same strings these tables pass to their ModelTable base constructors.
        ''' Each view column is then created over one base column and added to Columns in a fixed
        ''' order: the five main-table columns, then the seven CONTEXT columns, then the five
        ''' QERYPKEY columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim mt As USERPSWDST03Table                  'MainTable
            Dim ct As CONTEXTTable                       'ChildTable
            Dim ct1 As QERYPKEYTable                     'ChildTable
            mt = Me._tables.Value("USERPSWDST03")
            ct = Me._tables.Value("CONTEXT")
            ct1 = Me._tables.Value("QERYPKEY")

            ' Only five of the eleven main-table columns get a view column; PKEY, USERDATZUIDBER,
            ' USERDATAENIDBER, REFPKEY, REFPKEYMAIN and IDX are not exposed. Each view column is
            ' named as table, underscore, base column. The last argument repeats the base column's
            ' default: 0 for the two Integer columns and Nothing for the strings.
            Me._USERPSWDST03_STARTSETTINGColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST03_STARTSETTING", mt.STARTSETTINGColumn, Nothing, 0)
            Me.Columns.Add(CType(Me._USERPSWDST03_STARTSETTINGColumn, ModelColumn))
            Me._USERPSWDST03_CONTEXTGROUPColumn = New ModelColumn(Of String, String)("USERPSWDST03_CONTEXTGROUP", mt.CONTEXTGROUPColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._USERPSWDST03_CONTEXTGROUPColumn, ModelColumn))
            Me._USERPSWDST03_CONTEXTSPECIFICColumn = New ModelColumn(Of String, String)("USERPSWDST03_CONTEXTSPECIFIC", mt.CONTEXTSPECIFICColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._USERPSWDST03_CONTEXTSPECIFICColumn, ModelColumn))
            Me._USERPSWDST03_LASTACITVEMENUITEMColumn = New ModelColumn(Of String, String)("USERPSWDST03_LASTACITVEMENUITEM", mt.LASTACITVEMENUITEMColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._USERPSWDST03_LASTACITVEMENUITEMColumn, ModelColumn))
            Me._USERPSWDST03_LASTMENUWIDTHColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST03_LASTMENUWIDTH", mt.LASTMENUWIDTHColumn, Nothing, 0)
            Me.Columns.Add(CType(Me._USERPSWDST03_LASTMENUWIDTHColumn, ModelColumn))

            ' The CONTEXT view columns come from ct. VALUE backs the table row's CONTEXT_DESC and
            ' VALUEDB backs its CONTEXT property, so these two are the pair that
            ' USERPSWDST03Row.CONTEXT keeps together.
            Me._CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", ct.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUEColumn, ModelColumn))
            Me._CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", ct.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUEFICColumn, ModelColumn))
            Me._CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", ct.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUEQMODEColumn, ModelColumn))
            Me._CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", ct.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn))
            Me._CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", ct.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUEDBColumn, ModelColumn))
            Me._CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", ct.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUE1Column, ModelColumn))
            Me._CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", ct.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(CType(Me._CONTEXT_VALUE2Column, ModelColumn))

            ' These columns come from ct1, the QERYPKEY table. The QERYPKEY_ prefix in their names
            ' keeps them distinct from the CONTEXT columns, since both tables have VALUE,
            ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
            Me._QERYPKEY_VALUEColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUE", ct1.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._QERYPKEY_VALUEColumn, ModelColumn))
            Me._QERYPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEFIC", ct1.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._QERYPKEY_VALUEFICColumn, ModelColumn))
            Me._QERYPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEQMODE", ct1.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._QERYPKEY_VALUEQMODEColumn, ModelColumn))
            Me._QERYPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEINFOCONDPARAM", ct1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._QERYPKEY_VALUEINFOCONDPARAMColumn, ModelColumn))
            Me._QERYPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEDB", ct1.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(CType(Me._QERYPKEY_VALUEDBColumn, ModelColumn))

        End Sub

#Region "Column Properties - Access to base Columns"
        ''' <summary>
        ''' The column properties below only return the fields set in CreateColumns.
        ''' USERPSWDST03RowView reaches every one of its values through them, so renaming or
        ''' removing one breaks the matching row-view property.
        ''' </summary>
        Public ReadOnly Property USERPSWDST03_STARTSETTINGColumn() As _
                ModelColumn(Of Integer, Integer)
            Get
                Return Me._USERPSWDST03_STARTSETTINGColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST03_CONTEXTGROUPColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._USERPSWDST03_CONTEXTGROUPColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST03_CONTEXTSPECIFICColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._USERPSWDST03_CONTEXTSPECIFICColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST03_LASTACITVEMENUITEMColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._USERPSWDST03_LASTACITVEMENUITEMColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST03_LASTMENUWIDTHColumn() As _
                ModelColumn(Of Integer, Integer)
            Get
                Return Me._USERPSWDST03_LASTMENUWIDTHColumn
            End Get
        End Property
        ''' <summary>
        ''' Bound to CONTEXT.VALUE; the row view shows it under the display name CONTEXT_DESC,
        ''' matching the table row's CONTEXT_DESC property, which also reads VALUE.
        ''' </summary>
        Public ReadOnly Property CONTEXT_VALUEColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEFICColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Bound to CONTEXT.VALUEDB, the value that the table row's CONTEXT property returns and
        ''' compares against when it is assigned.
        ''' </summary>
        Public ReadOnly Property CONTEXT_VALUEDBColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUE1Column() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUE2Column() As _
                ModelColumn(Of String, String)
            Get
                Return Me._CONTEXT_VALUE2Column
            End Get
        End Property
        ''' <summary>
        ''' Bound to QERYPKEY.VALUE, the column the table row's QERYPKEY_DESC returns and shown in
        ''' the row view as QERYPKEY_DESC.
        ''' </summary>
        Public ReadOnly Property QERYPKEY_VALUEColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._QERYPKEY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property QERYPKEY_VALUEFICColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._QERYPKEY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property QERYPKEY_VALUEQMODEColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._QERYPKEY_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property QERYPKEY_VALUEINFOCONDPARAMColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._QERYPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Bound to QERYPKEY.VALUEDB, the column behind the table row's QERYPKEY property.
        ''' </summary>
        Public ReadOnly Property QERYPKEY_VALUEDBColumn() As _
                ModelColumn(Of String, String)
            Get
                Return Me._QERYPKEY_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "inherited CRUD-Methods"
        ''' <summary>
        ''' Wraps an inner table row in this view's row type. The CType needs innerRow to be a
        ''' USERPSWDST03Row or a type derived from it; any other ModelRowBase makes the conversion
        ''' throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERPSWDST03RowView(Me, CType(innerRow, USERPSWDST03Table.USERPSWDST03Row))
        End Function
        ''' <summary>
        ''' Reports USERPSWDST03RowView, the type that NewRow produces, so the two have to be
        ''' changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERPSWDST03View.USERPSWDST03RowView)
            End Get
        End Property

#End Region

#Region "Table Definition USERPSWDST03ModelTable"
        'ModelTable      :   Table Definition of DataTable USERPSWDST03
        Public Class USERPSWDST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column instances"
            ''' <summary>
            ''' IsPKey marks PKEY as the primary key. InitRow fills it from the row's RowIdentifier,
            ''' and CONTEXT and QERYPKEY rows point back at it through their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' STARTSETTING and LASTMENUWIDTH default to 0, like IDX; the view repeats that 0 as
            ''' the last argument when it wraps them in CreateColumns.
            ''' </summary>
            Public ReadOnly STARTSETTINGColumn As ModelColumn(Of Integer) = _
                New ModelColumn(Of Integer)("STARTSETTING", 0)
            Public ReadOnly CONTEXTGROUPColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("CONTEXTGROUP", Nothing)
            Public ReadOnly CONTEXTSPECIFICColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("CONTEXTSPECIFIC", Nothing)
            Public ReadOnly LASTACITVEMENUITEMColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("LASTACITVEMENUITEM", Nothing)
            Public ReadOnly LASTMENUWIDTHColumn As ModelColumn(Of Integer) = _
                New ModelColumn(Of Integer)("LASTMENUWIDTH", 0)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Parameterless constructor, used by Clone. It registers the columns and runs
            ''' InitClass, but unlike the public constructor it creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERPSWDST03")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Columns must be added before CreateRelation, which resolves "PKEY" through
            ''' Columns.Column. The child tables must exist before the relations, which reach each
            ''' child's REFPKEY through Me.Column by table name. InitClass runs last, once columns,
            ''' children and relations are in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
                MyBase.New("USERPSWDST03", parentTable)
                AddColumns()
                CreateChildTables()
                ' Both relations join this table's PKEY to the child's REFPKEY, the same pair of
                ' columns that CONTEXT_Row and QERYPKEY_Row use when they search for or create
                ' child rows.
                CreateRelation("USERPSWDST03_CONTEXT", Columns.Column("PKEY"), Me.Column("CONTEXT", "REFPKEY"), True)
                CreateRelation("USERPSWDST03_QERYPKEY", Columns.Column("PKEY"), Me.Column("QERYPKEY", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a fresh instance built by the parameterless constructor to InitClone and
            ''' returns its result, so the clone starts from the column set alone.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New USERPSWDST03Table)
            End Function

#End Region

#Region "View"
            ''' <summary>
            ''' These Add calls set the column order of the table. All eleven field columns are
            ''' registered, including the six that the view leaves out.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(STARTSETTINGColumn)
                Me.Columns.Add(CONTEXTGROUPColumn)
                Me.Columns.Add(CONTEXTSPECIFICColumn)
                Me.Columns.Add(LASTACITVEMENUITEMColumn)
                Me.Columns.Add(LASTMENUWIDTHColumn)
            End Sub

            ''' <summary>
            ''' Each child table receives Me as its parent. The references are not kept here, and
            ''' the constructor reaches the children afterwards by name through Me.Column. The
            ''' method is Overridable, but the relations built next still require tables named
            ''' CONTEXT and QERYPKEY that have a REFPKEY column.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim dummyTable As ModelTable
                dummyTable = New CONTEXTTable(Me)
                dummyTable = New QERYPKEYTable(Me)
            End Sub
#End Region

#Region "CRUD"
            ''' <summary>
            ''' New dataview
            ''' </summary>
            ''' <param name="parentRelation">Relation to parent view</param>
            ''' <param name="parentRow">Parent row (which starts view)</param>
            ''' <returns>View depending on parameter</returns>
            ''' <remarks>Should be used by Children</remarks>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row, the view is built over this table alone. The TypeOf checks
                ' that follow run in order and the first match wins, each casting the parent to
                ' the type its constructor overload expects.
                If parentRow Is Nothing Then Return New USERPSWDST03View(Me)
                If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then Return New USERPSWDST03View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
                If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then Return New USERPSWDST03View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
                If TypeOf parentRow Is USERPSWDST03RowView Then Return New USERPSWDST03View(CType(parentRow, USERPSWDST03RowView), parentRelation)
                If TypeOf parentRow Is USERPSWDST03Table.USERPSWDST03Row Then Return New USERPSWDST03View(CType(parentRow, USERPSWDST03Table.USERPSWDST03Row), parentRelation)
                ' Any other parent type falls through to the base implementation with the same two
                ' arguments.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function 'CreateView 

            ''' <summary>
            ''' INIT new row inside
            ''' </summary>
            ''' <param name="result"></param>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' Copies the row's RowIdentifier into the primary key column, so every row made by
                ' NewRow already has a PKEY before any caller sets one.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates New Datarow
            ''' </summary>
            ''' <returns>ModelRow</returns>
            ''' <remarks></remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Constructs the typed row and passes it through InitRow. The row is not added to
                ' the table here; CONTEXT_Row shows the pattern, calling AddRow itself after
                ' setting its keys.
                Return InitRow(New USERPSWDST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERPSWDST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Base marks this as the main table of the view; CONTEXTTable and QERYPKEYTable both
            ''' report Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Base
                End Get
            End Property

#End Region

#Region "Table Datarow class with properties"
            ''' <summary>
            ''' Typed row. Each property reads or writes its column with Get/Set, using the column
            ''' object held by the owning table, which it finds by casting _container to
            ''' USERPSWDST03Table.
            ''' </summary>
            Public Class USERPSWDST03Row
                Inherits ModelRow

                Sub New(ByVal table As USERPSWDST03Table)
                    MyBase.New(table)
                End Sub

#Region "Instance properties"
                Public Property PKEY() As String
                    Get
                        ' The CType to USERPSWDST03Table is repeated in every accessor, so each
                        ' property takes its column object from the table that holds the row
                        ' rather than from a cached reference.
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).USERDATZUIDBERColumn, Value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).USERDATAENIDBERColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, USERPSWDST03Table).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, USERPSWDST03Table).IDXColumn, Value)
                    End Set
                End Property

                Public Property STARTSETTING() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, USERPSWDST03Table).STARTSETTINGColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, USERPSWDST03Table).STARTSETTINGColumn, Value)
                    End Set
                End Property

                Public Property CONTEXTGROUP() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).CONTEXTGROUPColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).CONTEXTGROUPColumn, Value)
                    End Set
                End Property

                Public Property CONTEXTSPECIFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).CONTEXTSPECIFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).CONTEXTSPECIFICColumn, Value)
                    End Set
                End Property

                Public Property LASTACITVEMENUITEM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, USERPSWDST03Table).LASTACITVEMENUITEMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, USERPSWDST03Table).LASTACITVEMENUITEMColumn, Value)
                    End Set
                End Property

                Public Property LASTMENUWIDTH() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, USERPSWDST03Table).LASTMENUWIDTHColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, USERPSWDST03Table).LASTMENUWIDTHColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds or creates the CONTEXT row belonging to this row, using the child table's
                ''' REFPKEY index to fetch the rows whose REFPKEY equals this row's PKEY. Example:
                ''' with PKEY "k1" and no CONTEXT row referring to "k1", the first read adds a row
                ''' with a fresh GUID key and REFPKEY "k1"; later reads find that row and return it.
                ''' </summary>
                Public ReadOnly Property CONTEXT_Row() As CONTEXTTable.CONTEXTRow
                    Get
                        Dim tblChild As CONTEXTTable
                        Dim rows As ModelRowCollection
                        ' The child table is resolved by the name "CONTEXT", the same name
                        ' CONTEXTTable passes to its base constructor.
                        tblChild = DirectCast(Me.GetSafeChildTableProperties("CONTEXT"), CONTEXTTable)
                        rows = tblChild.IndexContainer.GetIndex(tblChild.REFPKEYColumn).Rows(PKEY)                  'only one row available
                        ' Reading this property therefore has a side effect. On a row without a
                        ' CONTEXT child it adds one, and that applies to every caller, including
                        ' the getters of CONTEXT and CONTEXT_DESC.
                        If rows.Count = 0 Then                  '** row doesn't exist - create him
                            Dim BaseTypeNewRow As CONTEXTTable.CONTEXTRow
                            BaseTypeNewRow = DirectCast(tblChild.NewRow, CONTEXTTable.CONTEXTRow)
                            ' The GUID in "N" format is 32 hex digits without hyphens. It replaces
                            ' the RowIdentifier that InitRow placed in PKEY during NewRow.
                            BaseTypeNewRow.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' keyed to this parent, and a later lookup by this row's PKEY matches
                            ' it.
                            BaseTypeNewRow.REFPKEY = PKEY
                            tblChild.AddRow(BaseTypeNewRow)
                            Return BaseTypeNewRow
                        Else
                            ' When several child rows share this REFPKEY, only the first one in
                            ' the returned collection is used.
                            Return CType(rows(0), CONTEXTTable.CONTEXTRow)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's VALUEDB as the row's context value; reading or assigning it
                ''' may first create the child row through CONTEXT_Row.
                ''' </summary>
                Public Property CONTEXT() As String
                    Get
                        Return Me.CONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates CONTEXT_Row once, so the comparison and all
                        ' four assignments below act on the same child row.
                        With Me.CONTEXT_Row
                            ' Writes happen only when the new value differs from VALUEDB according
                            ' to CommonFunctions.Compare.String. Example: with VALUEDB "A" and
                            ' VALUE "Alpha", assigning "A" changes nothing and the description
                            ' stays "Alpha"; assigning "B" sets both VALUEDB and VALUE to "B".
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the raw value, so CONTEXT_DESC returns
                                ' the same string as CONTEXT until something writes VALUE
                                ' separately.
                                .VALUE = value
                                ' VALUE1 and VALUE2 carry the ColFunction tags "GALBETO" and "QMODE"
                                ' (see CONTEXTTable.AddColumns). They are reset on every real
                                ' change of VALUEDB, so they never carry over to a different
                                ' context.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE rather than VALUEDB; like CONTEXT, the first read on a
                ''' row without a child adds the child row.
                ''' </summary>
                Public ReadOnly Property CONTEXT_DESC() As String
                    Get
                        Return Me.CONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same find-or-create lookup as CONTEXT_Row, run against the QERYPKEY child
                ''' table and its REFPKEY index, so the same side effect on read and the same
                ''' first-row rule apply.
                ''' </summary>
                Public ReadOnly Property QERYPKEY_Row() As QERYPKEYTable.QERYPKEYRow
                    Get
                        Dim tblChild As QERYPKEYTable
                        Dim rows As ModelRowCollection
                        tblChild = DirectCast(Me.GetSafeChildTableProperties("QERYPKEY"), QERYPKEYTable)
                        rows = tblChild.IndexContainer.GetIndex(tblChild.REFPKEYColumn).Rows(PKEY)                  'only one row available
                        If rows.Count = 0 Then                  '** row doesn't exist - create him
                            Dim BaseTypeNewRow As QERYPKEYTable.QERYPKEYRow
                            BaseTypeNewRow = DirectCast(tblChild.NewRow, QERYPKEYTable.QERYPKEYRow)
                            ' The new QERYPKEY row gets its own GUID key, separate from any
                            ' CONTEXT row created for the same parent; the two children share only
                            ' the parent's PKEY in REFPKEY.
                            BaseTypeNewRow.PKEY = Guid.NewGuid.ToString("N")
                            BaseTypeNewRow.REFPKEY = PKEY
                            tblChild.AddRow(BaseTypeNewRow)
                            Return BaseTypeNewRow
                        Else
                            Return CType(rows(0), QERYPKEYTable.QERYPKEYRow)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Exposes QERYPKEY.VALUEDB. The getter and the setter both go through
                ''' QERYPKEY_Row, so either may create the child row first.
                ''' </summary>
                Public Property QERYPKEY() As String
                    Get
                        Return Me.QERYPKEY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.QERYPKEY_Row
                            ' Same change check as CONTEXT. QERYPKEYTable has no VALUE1 or VALUE2
                            ' columns, so only VALUEDB and VALUE are written.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the setter above keeps equal to the last differing value
                ''' assigned through QERYPKEY.
                ''' </summary>
                Public ReadOnly Property QERYPKEY_DESC() As String
                    Get
                        Return Me.QERYPKEY_Row.VALUE
                    End Get
                End Property
#End Region

            End Class
#End Region

        End Class 'ModelTable

#End Region

#Region "Begin ====== View CONTEXTTable"
        'ModelTable      :   Table Definition of DataTable CONTEXT
        Public Class CONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Field/Column instances"
            ''' <summary>
            ''' PKEY is the child row's own key. REFPKEY holds the PKEY of the owning USERPSWDST03
            ''' row and is the column used by both the parent relation and the index lookup in
            ''' CONTEXT_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 and VALUE2 exist only in this child table; QERYPKEYTable stops at VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As _
                ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As _
                ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

#End Region

#Region "Constructors"
            ''' <summary>
            ''' Base constructor for DataTable Dictionary in Memory
            ''' </summary>
            ''' <remarks></remarks>
            Protected Sub New()
                ' Called in the shown code only by Clone; it registers the columns without any
                ' parent table.
                MyBase.New("CONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Standard constructor to create child table
            ''' </summary>
            ''' <param name="parentTable">parent table</param>
            ''' <remarks></remarks>
            Public Sub New(ByVal parentTable As USERPSWDST03Table)
                ' Called from USERPSWDST03Table.CreateChildTables. No relation is made here; the
                ' parent creates it once this constructor has returned.
                MyBase.New("CONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' clonw tables
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ModelTable
                ' Passes a parentless instance from the protected constructor to InitClone and
                ' returns the result.
                Return MyBase.InitClone(New CONTEXTTable)
            End Function
#End Region

#Region " Datarow class with properties"

#Region "DB-View"
            ''' <summary>
            ''' The first eight columns are added in the same order as in QERYPKEYTable.AddColumns,
            ''' so the two child tables share that leading layout.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                ' The tags are set right after each Add: ColFunction "GALBETO" on VALUE1 and "QMODE"
                ' on VALUE2. These are the two columns that USERPSWDST03Row.CONTEXT clears on
                ' every change of VALUEDB.
                Me.Columns.Add(VALUE1Column) : Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO" ': BeginMeMultiArbeit
                Me.Columns.Add(VALUE2Column) : Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE" ': BeginMeMultiArbeit
            End Sub
#End Region

#Region "INIT new row inside"
            ''' <summary>
            ''' INIT new row inside
            ''' </summary>
            ''' <param name="result"></param>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' For rows created through CONTEXT_Row, this identifier is replaced by a GUID
                ' right after NewRow returns.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region "Creates New Datarow"

            ''' <summary>
            ''' Creates New Datarow
            ''' </summary>
            ''' <returns>ModelRow</returns>
            ''' <remarks></remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Creates and initialises the typed child row without adding it; CONTEXT_Row calls
                ' AddRow once the keys are set.
                Return InitRow(New CONTEXTTable.CONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CONTEXTTable.CONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' Child marks this table as hanging under USERPSWDST03Table, which reports Base.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property
#End Region

#End Region

            ''' <summary>
            ''' Typed child row. Every accessor casts _container to CONTEXTTable to reach its column
            ''' object, so the row has to belong to a CONTEXTTable.
            ''' </summary>
            Public Class CONTEXTRow
                Inherits ModelRow
                Sub New(ByVal table As CONTEXTTable)
                    MyBase.New(table)
                End Sub

#Region "Instance Properties - resolve TypedDataRow"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, CONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, CONTEXTTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Assigning VALUEDB directly through this property leaves VALUE, VALUE1 and VALUE2
                ''' untouched; the coupled update of all four happens in USERPSWDST03Row.CONTEXT.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUEDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Plain accessor. The clearing of VALUE1 when the context changes is done by
                ''' USERPSWDST03Row.CONTEXT, not by this setter.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUE1Column, Value)        'BeginMeMultiArbeit
                    End Set
                End Property


                Public Property VALUE2() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CONTEXTTable).VALUE2Column, Value)        'BeginMeMultiArbeit
                    End Set
                End Property

            End Class
#End Region


        End Class
#End Region

#Region "Begin ====== View QERYPKEYTable"
        'BaseTypeTable      :   Table Definition of DataTable QERYPKEY
        Public Class QERYPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Field/Column instances"
            ''' <summary>
            ''' Same key layout as CONTEXTTable: PKEY identifies the row and REFPKEY points to the
            ''' owning USERPSWDST03 row, matching the relation built in the parent's constructor.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"
            ''' <summary>
            ''' Base constructor for DataTable Dictionary in Memory
            ''' </summary>
            ''' <remarks></remarks>
            Protected Sub New()
                ' Used only by Clone in the shown code; it registers the columns without a parent
                ' table.
                MyBase.New("QERYPKEY")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Standard constructor to create child table
            ''' </summary>
            ''' <param name="parentTable">parent table</param>
            ''' <remarks></remarks>
            Public Sub New(ByVal parentTable As USERPSWDST03Table)
                ' Built by USERPSWDST03Table.CreateChildTables, which then relates the parent's
                ' PKEY to this table's REFPKEY.
                MyBase.New("QERYPKEY", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' clonw tables
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New QERYPKEYTable)
            End Function
#End Region

#Region " Datarow class with properties"

#Region "DB-View"
            ''' <summary>
            ''' Eight columns with no extended property tags, which is why USERPSWDST03Row.QERYPKEY
            ''' has no extra columns to clear.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
#End Region

#Region "INIT new row inside"
            ''' <summary>
            ''' INIT new row inside
            ''' </summary>
            ''' <param name="result"></param>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' Sets PKEY from RowIdentifier; QERYPKEY_Row overwrites it with a GUID for the
                ' rows it creates.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region "Creates New Datarow"

            ''' <summary>
            ''' Creates New Datarow
            ''' </summary>
            ''' <returns>ModelRow</returns>
            ''' <remarks></remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Creates and initialises the typed row without adding it to the table.
                Return InitRow(New QERYPKEYTable.QERYPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(QERYPKEYTable.QERYPKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' Child, like CONTEXTTable, under the Base table USERPSWDST03Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property
#End Region
#End Region

            ''' <summary>
            ''' Typed row for QERYPKEY. Every accessor casts _container to QERYPKEYTable, so the row
            ''' must belong to one.
            ''' </summary>
            Public Class QERYPKEYRow
                Inherits ModelRow
                Sub New(ByVal table As QERYPKEYTable)
                    MyBase.New(table)
                End Sub
#Region "Instance Properties - resolve TypedDataRow"

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, QERYPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, QERYPKEYTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' A direct write here changes only VALUEDB; USERPSWDST03Row.QERYPKEY is what also
                ''' copies the value into VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, QERYPKEYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, QERYPKEYTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region
            End Class
        End Class
#End Region

#Region "Begin ====== View USERPSWDST03RowView"
        'BaseTypeRowView      :   Row Definition in USERPSWDST03ModelView
        Partial Public Class USERPSWDST03RowView
            Inherits ModelRowView

#Region "Instance properties"
            ''' <summary>
            ''' Each property goes through the view column of the same name on the owning
            ''' USERPSWDST03View, found by casting _container. The DisplayName attribute from
            ''' System.ComponentModel sets the label that descriptor-based tools show, here the base
            ''' column name without the table prefix.
            ''' </summary>
            <DisplayName("STARTSETTING")> _
            Public Property USERPSWDST03_STARTSETTING() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, USERPSWDST03View).USERPSWDST03_STARTSETTINGColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, USERPSWDST03View).USERPSWDST03_STARTSETTINGColumn, Value)
                End Set
            End Property

            <DisplayName("CONTEXTGROUP")> _
            Public Property USERPSWDST03_CONTEXTGROUP() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).USERPSWDST03_CONTEXTGROUPColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).USERPSWDST03_CONTEXTGROUPColumn, Value)
                End Set
            End Property

            <DisplayName("CONTEXTSPECIFIC")> _
            Public Property USERPSWDST03_CONTEXTSPECIFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).USERPSWDST03_CONTEXTSPECIFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).USERPSWDST03_CONTEXTSPECIFICColumn, Value)
                End Set
            End Property

            <DisplayName("LASTACITVEMENUITEM")> _
            Public Property USERPSWDST03_LASTACITVEMENUITEM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).USERPSWDST03_LASTACITVEMENUITEMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).USERPSWDST03_LASTACITVEMENUITEMColumn, Value)
                End Set
            End Property

            <DisplayName("LASTMENUWIDTH")> _
            Public Property USERPSWDST03_LASTMENUWIDTH() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, USERPSWDST03View).USERPSWDST03_LASTMENUWIDTHColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, USERPSWDST03View).USERPSWDST03_LASTMENUWIDTHColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as CONTEXT_DESC because it is bound to CONTEXT.VALUE, the column the table row
            ''' returns from CONTEXT_DESC.
            ''' </summary>
            <DisplayName("CONTEXT_DESC")> _
            Public Property CONTEXT_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUEFIC")> _
            Public Property CONTEXT_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUEQMODE")> _
            Public Property CONTEXT_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUEINFOCONDPARAM")> _
            Public Property CONTEXT_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as CONTEXT because it is bound to VALUEDB, the column behind
            ''' USERPSWDST03Row.CONTEXT. This setter writes only that view column; it does not
            ''' itself copy the value to VALUE or clear VALUE1 and VALUE2 as USERPSWDST03Row.CONTEXT
            ''' does.
            ''' </summary>
            <DisplayName("CONTEXT")> _
            Public Property CONTEXT_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 appear in this row view only for CONTEXT; the QERYPKEY part has no
            ''' such properties because its table has no such columns.
            ''' </summary>
            <DisplayName("CONTEXT_VALUE1")> _
            Public Property CONTEXT_VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUE1Column, Value)         'BeginMeMultiArbeit
                End Set
            End Property

            <DisplayName("CONTEXT_VALUE2")> _
            Public Property CONTEXT_VALUE2() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).CONTEXT_VALUE2Column, Value)         'BeginMeMultiArbeit
                End Set
            End Property

            ''' <summary>
            ''' Shown as QERYPKEY_DESC because it is bound to QERYPKEY.VALUE, the column the table
            ''' row returns from QERYPKEY_DESC.
            ''' </summary>
            <DisplayName("QERYPKEY_DESC")> _
            Public Property QERYPKEY_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("QERYPKEY_VALUEFIC")> _
            Public Property QERYPKEY_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("QERYPKEY_VALUEQMODE")> _
            Public Property QERYPKEY_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("QERYPKEY_VALUEINFOCONDPARAM")> _
            Public Property QERYPKEY_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as QERYPKEY because it is bound to VALUEDB. Unlike USERPSWDST03Row.QERYPKEY,
            ''' this setter does not itself copy the value into VALUE.
            ''' </summary>
            <DisplayName("QERYPKEY")> _
            Public Property QERYPKEY_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, USERPSWDST03View).QERYPKEY_VALUEDBColumn, Value)
                End Set
            End Property

#End Region

        End Class
    End Class
#End Region

End Namespace 'Class
