' Builds a model view named DOVE_BV_BDMERKIDBER over one main table, BV_BDMERKIDBER, and three
' child tables, BDMERKIDBER, BDMERKDTIDBER and BDMERKPERSIDBER. Each child row links to a main row
' by holding that row's PKEY in its REFPKEY. When a main table is built under a DOVE table, its
' constructor creates the three child tables and the three PKEY-to-REFPKEY relations, and
' CreateView picks the view constructor that fits the kind of parent row it is given.
' CreateColumns flattens five columns from each of the four tables into twenty view columns, which
' the row view exposes as typed string properties. On the table side, each main row reaches its
' children through accessors that return the first child whose REFPKEY equals its PKEY and create
' one when none exists, so a read can add rows. The BDMERK, BDMERKDT and BDMERKPERS setters copy a
' changed value into both VALUEDB and VALUE of the child.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Expressions.Generic

Imports ObroFen.Common.CommonFunctions

Imports PatConstants

Namespace BaseTypes.P6.DOVE

    Partial Public Class BV_BDMERKIDBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' The twenty view columns below come five per source table: the ID group reads the main
        ''' BV_BDMERKIDBER table, and the three VALUE groups read the three child tables. They are
        ''' assigned only in CreateColumns, and the read-only properties return them as they stand,
        ''' so a read before that method has run yields Nothing.
        ''' </summary>
        Protected _BV_BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BV_BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The columns for the first child table begin here. Each view column name joins the child
        ''' table name and its column name, so BDMERKIDBER plus VALUE gives BDMERKIDBER_VALUE.
        ''' </summary>
        Protected _BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The same five VALUE columns, this time for the BDMERKDTIDBER child table.
        ''' </summary>
        Protected _BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The last group, for the BDMERKPERSIDBER child table.
        ''' </summary>
        Protected _BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a root view straight over a main table, with no parent row; CreateView uses this
        ''' constructor when its parentRow is Nothing. Every constructor passes the same view name,
        ''' DOVE_BV_BDMERKIDBER, to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
            MyBase.New("DOVE_BV_BDMERKIDBER", mt)
        End Sub
        ''' <summary>
        ''' This constructor and the next bind the view under a DOVE parent, one for the DOVE
        ''' row-view type and one for the DOVE table row type. Both forward the row and relation
        ''' unchanged to the base class, matching the first two type tests in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_BDMERKIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_BDMERKIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A parent of this same kind lets one BV_BDMERKIDBER view sit under another. CreateView's
        ''' third and fourth type tests use this constructor and the next one, for a row view and
        ''' for a table row respectively.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_BDMERKIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_BV_BDMERKIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the four tables by the names their constructors pass to the base class. It then
        ''' creates each view column from one source column and adds it to Columns in a fixed order:
        ''' the main table's five ID columns, then five VALUE columns for each child in the order
        ''' BDMERKIDBER, BDMERKDTIDBER, BDMERKPERSIDBER. The PKEY, REFPKEY and IDX columns of every
        ''' table get no view column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Each key must equal a table name exactly, such as BV_BDMERKIDBER for the main table.
            ' DirectCast raises InvalidCastException if the entry found holds a table of another
            ' type.
            Dim BV_BDMERKIDBERData = DirectCast(_tables.Value("BV_BDMERKIDBER"), BV_BDMERKIDBERTable)
            Dim BDMERKIDBERData = DirectCast(_tables.Value("BDMERKIDBER"), BDMERKIDBERTable)
            Dim BDMERKDTIDBERData = DirectCast(_tables.Value("BDMERKDTIDBER"), BDMERKDTIDBERTable)
            Dim BDMERKPERSIDBERData = DirectCast(_tables.Value("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)

            ' Every view column is built the same way, from its view name, the typed source column
            ' of one table, and two arguments passed as Nothing. The field is assigned before it
            ' is added, so the field and the Columns entry are the same object.
            Me._BV_BDMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_ID", BV_BDMERKIDBERData.IDColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BV_BDMERKIDBER_IDColumn)
            Me._BV_BDMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDFIC", BV_BDMERKIDBERData.IDFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BV_BDMERKIDBER_IDFICColumn)
            Me._BV_BDMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDQMODE", BV_BDMERKIDBERData.IDQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BV_BDMERKIDBER_IDQMODEColumn)
            Me._BV_BDMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDINFOCONDPARAM", BV_BDMERKIDBERData.IDINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BV_BDMERKIDBER_IDINFOCONDPARAMColumn)
            Me._BV_BDMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDDB", BV_BDMERKIDBERData.IDDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BV_BDMERKIDBER_IDDBColumn)
            ' From here the source is the BDMERKIDBER child table. The row view labels the view
            ' column BDMERKIDBER_VALUE as BDMERKIDBER_DESC and labels BDMERKIDBER_VALUEDB as plain
            ' BDMERKIDBER.
            Me._BDMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUE", BDMERKIDBERData.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKIDBER_VALUEColumn)
            Me._BDMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEFIC", BDMERKIDBERData.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKIDBER_VALUEFICColumn)
            Me._BDMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEQMODE", BDMERKIDBERData.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKIDBER_VALUEQMODEColumn)
            Me._BDMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEINFOCONDPARAM", BDMERKIDBERData.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKIDBER_VALUEINFOCONDPARAMColumn)
            Me._BDMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEDB", BDMERKIDBERData.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKIDBER_VALUEDBColumn)
            ' The same five columns again, now taken from the BDMERKDTIDBER child table through
            ' the local BDMERKDTIDBERData.
            Me._BDMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUE", BDMERKDTIDBERData.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKDTIDBER_VALUEColumn)
            Me._BDMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEFIC", BDMERKDTIDBERData.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKDTIDBER_VALUEFICColumn)
            Me._BDMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEQMODE", BDMERKDTIDBERData.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKDTIDBER_VALUEQMODEColumn)
            Me._BDMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEINFOCONDPARAM", BDMERKDTIDBERData.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
            Me._BDMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEDB", BDMERKDTIDBERData.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKDTIDBER_VALUEDBColumn)
            ' The last group comes from the BDMERKPERSIDBER child table; with it, this method has
            ' added twenty columns, five from each of the four tables.
            Me._BDMERKPERSIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUE", BDMERKPERSIDBERData.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKPERSIDBER_VALUEColumn)
            Me._BDMERKPERSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEFIC", BDMERKPERSIDBERData.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKPERSIDBER_VALUEFICColumn)
            Me._BDMERKPERSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEQMODE", BDMERKPERSIDBERData.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKPERSIDBER_VALUEQMODEColumn)
            Me._BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEINFOCONDPARAM", BDMERKPERSIDBERData.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
            Me._BDMERKPERSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEDB", BDMERKPERSIDBERData.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(Me._BDMERKPERSIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These read-only properties only return the fields that CreateColumns assigns. The row
        ''' view casts its container to this class and passes these columns to Get and Set, so they
        ''' must be set before any row-view property is used.
        ''' </summary>
        Public ReadOnly Property BV_BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return Me._BV_BDMERKIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BV_BDMERKIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BV_BDMERKIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BV_BDMERKIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BV_BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BV_BDMERKIDBER_IDDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The child-table column properties keep their table prefix, so BDMERKIDBER_VALUEColumn is
        ''' the view column over the VALUE column of the BDMERKIDBER table.
        ''' </summary>
        Public ReadOnly Property BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Columns over the BDMERKDTIDBER child table, in the same VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM, VALUEDB order as the other groups.
        ''' </summary>
        Public ReadOnly Property BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Columns over the BDMERKPERSIDBER child table, in the same order.
        ''' </summary>
        Public ReadOnly Property BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in a row view that belongs to this view. The cast requires every
        ''' inner row to be a BV_BDMERKIDBERRow of the main table; a row of any other type makes
        ''' DirectCast raise InvalidCastException rather than yield Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BDMERKIDBERRowView(Me, DirectCast(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
        End Function
        ''' <summary>
        ''' Reports the type that NewRow constructs, so code that checks RowType sees
        ''' BV_BDMERKIDBERRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_BDMERKIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The main table, named BV_BDMERKIDBER. Its rows hold a PKEY, a REFPKEY, an integer IDX
        ''' and five string ID columns. Each row reaches one row in each child table, the first
        ''' whose REFPKEY equals its PKEY.
        ''' </summary>
        Public Class BV_BDMERKIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly and built by initializers. In Visual Basic these run
            ''' right after MyBase.New and before the rest of each constructor, so AddColumns always
            ''' finds them set. PKEY is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column; it is constructed with 0 where each string column
            ''' gets Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)


            ''' <summary>
            ''' Clone uses this constructor. It has no parent table, adds the columns and calls
            ''' InitClass, but creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_BDMERKIDBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' The full constructor for a main table under a DOVE table. The order matters: base
            ''' constructor, columns, child tables, then relations, and InitClass last. The
            ''' relations look up PKEY here and REFPKEY in each child table by name, so the columns
            ''' and child tables must already exist.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("BV_BDMERKIDBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Three relations, each from this table's PKEY to one child's REFPKEY. Each name
                ' joins the two table names with an underscore, for example
                ' BV_BDMERKIDBER_BDMERKIDBER, and all three pass True as the last argument.
                MyBase.CreateRelation("BV_BDMERKIDBER_BDMERKIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BDMERKIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_BDMERKIDBER_BDMERKDTIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BDMERKDTIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("BV_BDMERKIDBER_BDMERKPERSIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BDMERKPERSIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The instance handed to InitClone comes from the protected parameterless constructor.
            ''' It therefore gets this table's columns but no parent, child tables or relations from
            ''' construction; anything more it receives comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BV_BDMERKIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the eight columns in a fixed order with PKEY first. Both constructors call this
            ''' right after MyBase.New, before anything looks a column up by name.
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

            End Sub

            ''' <summary>
            ''' Creates one instance of each child table, passing this table as the parent. The
            ''' locals are not used afterwards; the tables are reached later by name, through
            ''' MyBase.Column in the constructor and through GetSafeChildTableProperties in the row
            ''' accessors. The method is Overridable and called from the constructor, so an override
            ''' in a derived class runs before that class's own field initializers and constructor
            ''' body.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim newBDMERKIDBERTable = New BDMERKIDBERTable(Me)
                Dim newBDMERKDTIDBERTable = New BDMERKDTIDBERTable(Me)
                Dim newBDMERKPERSIDBERTable = New BDMERKPERSIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a root
            ''' view over this table, each of the four known row kinds gets its matching constructor
            ''' together with parentRelation, and any other row goes to the base implementation.
            ''' Every branch tests with TypeOf before its DirectCast, so the cast in the branch
            ''' taken cannot fail.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' When there is no parent row, the view is built over this table alone and
                ' parentRelation is not passed on.
                If parentRow Is Nothing Then
                    Return New BV_BDMERKIDBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERRowView Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
                Else
                    ' Reached only for a row of none of the four types above; the base class
                    ' decides what to build.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column. NewRow sends every row
            ''' it builds through here before returning it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds and initializes a row but calls no AddRow; the child accessors below call
            ''' AddRow themselves once PKEY and REFPKEY are filled.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_BDMERKIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_BDMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns MainTable here, while each of the three child tables returns ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.MainTable
                End Get
            End Property

            ''' <summary>
            ''' The typed row of the main table. Its plain properties read and write through the
            ''' container table's column fields, casting _container to BV_BDMERKIDBERTable, so any
            ''' access on a row whose container is another table type raises InvalidCastException.
            ''' </summary>
            Public Class BV_BDMERKIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BDMERKIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows point to a main row through this value. If PKEY changes after
                ''' children exist, they still hold the old value in REFPKEY, and the next child
                ''' accessor call finds no match and adds a new child.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The row exposes IDX as Integer, matching its column; every other property here
                ''' is a String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(_container, BV_BDMERKIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BV_BDMERKIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns this row's child in BDMERKIDBER, creating it on first use. Reading this
                ''' property, or BDMERK and BDMERK_DESC, which call it, can therefore add a row to
                ''' the child table.
                ''' </summary>
                Public ReadOnly Property BDMERKIDBER_Row As BDMERKIDBERTable.BDMERKIDBERRow
                    Get
                        Dim childRow As BDMERKIDBERTable.BDMERKIDBERRow
                        ' GetSafeChildTableProperties fetches the child table by its name, and the
                        ' DirectCast requires the result to be a BDMERKIDBERTable.
                        Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("BDMERKIDBER"), BDMERKIDBERTable)
                        ' An index over the single REFPKEY column is queried with this row's PKEY
                        ' as the key value. The matches come back as a collection, in whatever
                        ' order the index returns them.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' A non-zero count means at least one child exists. With two or more, only
                        ' the first is used and the rest are never seen through this accessor.
                        If rows.Count <> 0 Then
                            childRow = DirectCast(rows(0), BDMERKIDBERTable.BDMERKIDBERRow)
                        Else
                            ' There is no child yet. NewRow builds the row and runs InitRow, which
                            ' fills the primary key from RowIdentifier.
                            childRow = DirectCast(childTable.NewRow(), BDMERKIDBERTable.BDMERKIDBERRow)
                            ' This replaces any PKEY value InitRow set with a GUID in format N,
                            ' which is 32 hex digits with no hyphens, so each created child gets a
                            ' new key.
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Linking REFPKEY to this row's PKEY lets the next lookup find this
                            ' child instead of creating another.
                            childRow.REFPKEY = PKEY
                            ' The row is added only after both keys are set, so it enters the
                            ' table already linked to its parent.
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB from the BDMERKIDBER child, so a get may also create that child.
                ''' </summary>
                Public Property BDMERK As String
                    Get
                        Return BDMERKIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates BDMERKIDBER_Row once, so the lookup and any creation of
                        ' the child run a single time per set, and both writes land on the same
                        ' row.
                        With BDMERKIDBER_Row
                            ' Writes happen only when Compare.String reports the stored VALUEDB
                            ' and the new value as different. For example, with VALUEDB A and
                            ' VALUE Alpha, setting A changes nothing and VALUE stays Alpha, while
                            ' setting B makes both VALUEDB and VALUE B.
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                ' VALUEDB is written first and VALUE second, each with the same
                                ' new value, so after any accepted change the two are equal.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the child's VALUE, which the BDMERK setter overwrites on each accepted
                ''' change. The row view labels the matching view column BDMERKIDBER_DESC.
                ''' </summary>
                Public ReadOnly Property BDMERK_DESC As String
                    Get
                        Return BDMERKIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same find-or-create pattern as BDMERKIDBER_Row, over the BDMERKDTIDBER
                ''' table: it returns the first child whose REFPKEY equals PKEY, otherwise it builds
                ''' a new child, gives it a GUID key, links it and adds it.
                ''' </summary>
                Public ReadOnly Property BDMERKDTIDBER_Row As BDMERKDTIDBERTable.BDMERKDTIDBERRow
                    Get
                        Dim childRow As BDMERKDTIDBERTable.BDMERKDTIDBERRow
                        Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("BDMERKDTIDBER"), BDMERKDTIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            childRow = DirectCast(rows(0), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
                        Else
                            childRow = DirectCast(childTable.NewRow(), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property
                ''' <summary>
                ''' The same rule as BDMERK: the BDMERKDTIDBER child's VALUEDB and VALUE are both
                ''' set only when the new value differs from VALUEDB, and a get or a set may create
                ''' the child.
                ''' </summary>
                Public Property BDMERKDT As String
                    Get
                        Return BDMERKDTIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With BDMERKDTIDBER_Row
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE of the BDMERKDTIDBER child; reading it may add that child.
                ''' </summary>
                Public ReadOnly Property BDMERKDT_DESC As String
                    Get
                        Return BDMERKDTIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The find-or-create accessor for the BDMERKPERSIDBER child, keyed and linked the
                ''' same way as the other two.
                ''' </summary>
                Public ReadOnly Property BDMERKPERSIDBER_Row As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow
                    Get
                        Dim childRow As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow
                        Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            childRow = DirectCast(rows(0), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
                        Else
                            childRow = DirectCast(childTable.NewRow(), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property
                ''' <summary>
                ''' Keeps VALUE equal to VALUEDB on each accepted change, as BDMERK and BDMERKDT do.
                ''' Setting the stored value again, for example C over C, writes nothing.
                ''' </summary>
                Public Property BDMERKPERS As String
                    Get
                        Return BDMERKPERSIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With BDMERKPERSIDBER_Row
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE of the BDMERKPERSIDBER child, which is created on first read
                ''' if missing.
                ''' </summary>
                Public ReadOnly Property BDMERKPERS_DESC As String
                    Get
                        Return BDMERKPERSIDBER_Row.VALUE
                    End Get
                End Property

            End Class 'BV_BDMERKIDBERRow

        End Class 'BV_BDMERKIDBERTable

        ''' <summary>
        ''' The first child table, named BDMERKIDBER. Its rows hold a PKEY, a REFPKEY that holds a
        ''' main row's PKEY, an IDX and the five VALUE columns. This class creates no relation
        ''' itself; the main table's constructor links its PKEY to this table's REFPKEY.
        ''' </summary>
        Public Class BDMERKIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The same column set as the other two child tables. REFPKEY is the column used by
            ''' both the main table's relation and its index lookup.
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
            ''' Clone uses this constructor; the table it builds has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BDMERKIDBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Takes the main table as parent. CreateChildTables calls this, and the main table's
            ''' constructor creates the relation to the parent only after this returns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
                MyBase.New("BDMERKIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone builds its instance through the parameterless constructor, so the new table
            ''' has no parent from construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BDMERKIDBERTable())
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
            ''' Sets the primary key to RowIdentifier. For a child made by BDMERKIDBER_Row, that
            ''' value is then replaced by a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns an initialized row that has not been added; the accessor in the main row
            ''' adds it with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BDMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BDMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns ChildTable, in contrast to MainTable in the main table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' The typed child row. Every property casts _container to BDMERKIDBERTable, and VALUE
            ''' and VALUEDB are the pair that the main row's BDMERK and BDMERK_DESC use.
            ''' </summary>
            Public Class BDMERKIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BDMERKIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The main row shows VALUE as BDMERK_DESC, and the BDMERK setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The main row's BDMERK returns VALUEDB and compares against it before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class 'BDMERKIDBERRow

        End Class 'BDMERKIDBERTable

        ''' <summary>
        ''' The second child table, named BDMERKDTIDBER. It is built like BDMERKIDBER and reached
        ''' from main rows through BDMERKDTIDBER_Row, BDMERKDT and BDMERKDT_DESC.
        ''' </summary>
        Public Class BDMERKDTIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            Protected Sub New()
                MyBase.New("BDMERKDTIDBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Takes the main table as parent; the parent's constructor creates the PKEY-to-REFPKEY
            ''' relation after this returns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
                MyBase.New("BDMERKDTIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BDMERKDTIDBERTable())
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
            ''' Sets the primary key from RowIdentifier; a child made by BDMERKDTIDBER_Row then gets
            ''' a GUID in its place.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BDMERKDTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BDMERKDTIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns ChildTable, like the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' The typed row whose properties cast _container to BDMERKDTIDBERTable. Its VALUE and
            ''' VALUEDB back the main row's BDMERKDT_DESC and BDMERKDT.
            ''' </summary>
            Public Class BDMERKDTIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BDMERKDTIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKDTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKDTIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class 'BDMERKDTIDBERRow

        End Class 'BDMERKDTIDBERTable

        ''' <summary>
        ''' The third child table, named BDMERKPERSIDBER. It has the same shape as the other two and
        ''' is reached through BDMERKPERSIDBER_Row, BDMERKPERS and BDMERKPERS_DESC.
        ''' </summary>
        Public Class BDMERKPERSIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            Protected Sub New()
                MyBase.New("BDMERKPERSIDBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Takes the main table as parent; the main table's constructor links the two after
            ''' CreateChildTables returns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
                MyBase.New("BDMERKPERSIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BDMERKPERSIDBERTable())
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
            ''' Sets the primary key from RowIdentifier, as the other tables do; the main row's
            ''' accessor then replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BDMERKPERSIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BDMERKPERSIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns ChildTable, like the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' The typed row whose properties cast _container to BDMERKPERSIDBERTable. Its VALUE
            ''' and VALUEDB back the main row's BDMERKPERS_DESC and BDMERKPERS.
            ''' </summary>
            Public Class BDMERKPERSIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BDMERKPERSIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKPERSIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, BDMERKPERSIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class 'BDMERKPERSIDBERRow

        End Class 'BDMERKPERSIDBERTable

        Partial Public Class BV_BDMERKIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row-view property casts _container to BV_BDMERKIDBERView and passes the
            ''' matching view column to Get or Set. A container of another type raises
            ''' InvalidCastException. For the main table's columns, the DisplayName label is the
            ''' plain column name, here ID.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property BV_BDMERKIDBER_ID As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property BV_BDMERKIDBER_IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property BV_BDMERKIDBER_IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property BV_BDMERKIDBER_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDDB")>
            Public Property BV_BDMERKIDBER_IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled BDMERKIDBER_DESC rather than with its own name, because this view column
            ''' reads the child's VALUE, the field the table row exposes as BDMERK_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKIDBER_DESC")>
            Public Property BDMERKIDBER_VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their full view-column names as
            ''' labels in every child group.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKIDBER_VALUEFIC")>
            Public Property BDMERKIDBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKIDBER_VALUEQMODE")>
            Public Property BDMERKIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled with the bare table name BDMERKIDBER, because this view column reads the
            ''' child's VALUEDB, the field the table row exposes as BDMERK.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKIDBER")>
            Public Property BDMERKIDBER_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' In the BDMERKDTIDBER group, VALUE is again labelled with the _DESC suffix, matching
            ''' BDMERKDT_DESC on the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_DESC")>
            Public Property BDMERKDTIDBER_VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_VALUEFIC")>
            Public Property BDMERKDTIDBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_VALUEQMODE")>
            Public Property BDMERKDTIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKDTIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKDTIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of BDMERKDTIDBER, labelled with the bare table name to match BDMERKDT on the
            ''' table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKDTIDBER")>
            Public Property BDMERKDTIDBER_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' In the BDMERKPERSIDBER group, VALUE is labelled BDMERKPERSIDBER_DESC, matching
            ''' BDMERKPERS_DESC on the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_DESC")>
            Public Property BDMERKPERSIDBER_VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_VALUEFIC")>
            Public Property BDMERKPERSIDBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_VALUEQMODE")>
            Public Property BDMERKPERSIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKPERSIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of BDMERKPERSIDBER, labelled with the bare table name to match BDMERKPERS on
            ''' the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("BDMERKPERSIDBER")>
            Public Property BDMERKPERSIDBER_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class 'BV_BDMERKIDBERRowView

    End Class 'BV_BDMERKIDBERView

End Namespace
