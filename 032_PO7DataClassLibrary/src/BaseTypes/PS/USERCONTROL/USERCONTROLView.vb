' Models user-control records in memory as one base USERCONTROL table, three child tables tied to
' it by REFPKEY, and a USERCONTROLView that puts the base columns and five CONTEXT columns into
' one flat row shape. Building a view from a document first builds a USERCONTROLTable, whose
' constructor creates its columns, then its child tables, then four PKEY-to-REFPKEY relations. A
' base row finds its children through an index on REFPKEY, looked up with its own PKEY, and the
' single-child accessors add a child row on first read. Author, LastModifiedBy and CONTEXT each
' write one string into both VALUEDB and VALUE of their child row.
Option Infer Off

Imports ObroFen
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Utils
Imports ObroFen.Common
Imports ObroFen.Attributes


Namespace BaseTypes.PS.USERCONTROL


#Region "Table USERCONTROLView"
Partial Public Class USERCONTROLView
    Inherits ObroFen.Data.Specialized.ModelView

            ''' <summary>
            ''' Each view column sits in a protected field and is exposed through a read-only
            ''' property. CreateColumns assigns the field, so the property returns Nothing until
            ''' CreateColumns has run. The properties below follow the same pattern.
            ''' </summary>
            Protected _USERCONTROL_BESCHREIBUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property USERCONTROL_BESCHREIBUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _USERCONTROL_BESCHREIBUNGColumn
                End Get
            End Property
            Protected _USERCONTROL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property USERCONTROL_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _USERCONTROL_BEZEICHNUNGColumn
                End Get
            End Property
            Protected _USERCONTROL_CODEBEHINDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property USERCONTROL_CODEBEHINDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _USERCONTROL_CODEBEHINDColumn
                End Get
            End Property
            Protected _USERCONTROL_COMPILEXAMLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property USERCONTROL_COMPILEXAMLColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _USERCONTROL_COMPILEXAMLColumn
                End Get
            End Property
            ''' <summary>
            ''' COPYMODE is one of the two Integer view columns. CreateColumns builds it with 0 as
            ''' the last constructor argument, while the String and Byte() columns get Nothing
            ''' there.
            ''' </summary>
            Protected _USERCONTROL_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Public ReadOnly Property USERCONTROL_COPYMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
                Get
                    Return _USERCONTROL_COPYMODEColumn
                End Get
            End Property
            ''' <summary>
            ''' Binary column, typed Byte() for both type parameters. It wraps the table's
            ''' DLLColumn, so reads and writes pass whole byte arrays.
            ''' </summary>
            Protected _USERCONTROL_DLLColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
            Public ReadOnly Property USERCONTROL_DLLColumn() As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
                Get
                    Return _USERCONTROL_DLLColumn
                End Get
            End Property
            Protected _USERCONTROL_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Public ReadOnly Property USERCONTROL_DOMAINRESTRICTIONColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
                Get
                    Return _USERCONTROL_DOMAINRESTRICTIONColumn
                End Get
            End Property
            ''' <summary>
            ''' Wraps the base table's primary-key column. USERCONTROLRow reads this same value to
            ''' find and create its child rows.
            ''' </summary>
            Protected _USERCONTROL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property USERCONTROL_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _USERCONTROL_PKEYColumn
                End Get
            End Property
            Protected _USERCONTROL_XAMLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property USERCONTROL_XAMLColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _USERCONTROL_XAMLColumn
                End Get
            End Property
            ''' <summary>
            ''' This column and the four after it take their source from CONTEXTTable, not from the
            ''' base table. The row view shows this one under the display name CONTEXT_DESC, and
            ''' CONTEXT_VALUEDB under the display name CONTEXT.
            ''' </summary>
            Protected _CONTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property CONTEXT_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CONTEXT_VALUEColumn
                End Get
            End Property
            Protected _CONTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property CONTEXT_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CONTEXT_VALUEDBColumn
                End Get
            End Property
            Protected _CONTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property CONTEXT_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CONTEXT_VALUEFICColumn
                End Get
            End Property
            Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CONTEXT_VALUEINFOCONDPARAMColumn
                End Get
            End Property
            Protected _CONTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CONTEXT_VALUEQMODEColumn
                End Get
            End Property

#Region "Construction"
    ''' <summary>
    ''' Builds a new USERCONTROLTable on the document for every view constructed this way. That runs
    ''' the full table setup, meaning columns, child tables and relations, before the overload below
    ''' receives the table.
    ''' </summary>
    Public Sub New(ByVal document As USERCONTROLDocument)
        Me.New(New USERCONTROLView.USERCONTROLTable(document))
    End Sub

    ''' <summary>
    ''' Passes the string "USERCONTROL" as the view name. CreateColumns uses that same string to
    ''' look the base table up in _tables, and it also looks up "CONTEXT" there.
    ''' </summary>
    Public Sub New(ByVal mt As USERCONTROLView.USERCONTROLTable)
        MyBase.New("USERCONTROL", mt)
    End Sub

    ''' <summary>
    ''' Binds the view to a parent row view and a relation instead of to a whole table. This
    ''' overload and the next differ only in whether the parent is a row view or a plain
    ''' USERCONTROLRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERCONTROLView.USERCONTROLRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("USERCONTROL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, except that it takes the table row itself rather than its view
    ''' wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERCONTROLView.USERCONTROLTable.USERCONTROLRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("USERCONTROL", parentRow, relation)
    End Sub
#End Region

#Region "Columns"
    ''' <summary>
    ''' Builds the fourteen view columns: nine on USERCONTROLTable columns and five on CONTEXTTable
    ''' columns. Each column is added to Columns right after it is created, so the field and the
    ''' collection hold the same object. USERDATZUIDBER and USERDATAENIDBER get no view columns, so
    ''' Author and LastModifiedBy are reachable only through USERCONTROLRow.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Both keys must already be in _tables when this runs, because every column below is built
        ' from one of these two tables. The assignments convert the looked-up values to the typed
        ' table classes.
        Dim userControlTable As USERCONTROLView.USERCONTROLTable = _tables.Value("USERCONTROL")
        Dim contextTable As USERCONTROLView.CONTEXTTable = _tables.Value("CONTEXT")
        ' Each view column gets a name made of the source table name and the column name, and
        ' wraps the matching table column. For the String and Byte() columns both trailing
        ' arguments are Nothing.
        _USERCONTROL_BESCHREIBUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERCONTROL_BESCHREIBUNG", userControlTable.BESCHREIBUNGColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_BESCHREIBUNGColumn)
        _USERCONTROL_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERCONTROL_BEZEICHNUNG", userControlTable.BEZEICHNUNGColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_BEZEICHNUNGColumn)
        _USERCONTROL_CODEBEHINDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERCONTROL_CODEBEHIND", userControlTable.CODEBEHINDColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_CODEBEHINDColumn)
        _USERCONTROL_COMPILEXAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERCONTROL_COMPILEXAML", userControlTable.COMPILEXAMLColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_COMPILEXAMLColumn)
        ' The Integer columns pass 0 as the last argument. That is the same value the table passes
        ' when it creates COPYMODEColumn and DOMAINRESTRICTIONColumn.
        _USERCONTROL_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERCONTROL_COPYMODE", userControlTable.COPYMODEColumn, Nothing, 0)
        Me.Columns.Add(_USERCONTROL_COPYMODEColumn)
        _USERCONTROL_DLLColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())("USERCONTROL_DLL", userControlTable.DLLColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_DLLColumn)
        ' DOMAINRESTRICTION follows the same Integer pattern as COPYMODE, with 0 as the last
        ' argument.
        _USERCONTROL_DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("USERCONTROL_DOMAINRESTRICTION", userControlTable.DOMAINRESTRICTIONColumn, Nothing, 0)
        Me.Columns.Add(_USERCONTROL_DOMAINRESTRICTIONColumn)
        _USERCONTROL_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERCONTROL_PKEY", userControlTable.PKEYColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_PKEYColumn)
        _USERCONTROL_XAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERCONTROL_XAML", userControlTable.XAMLColumn, Nothing, Nothing)
        Me.Columns.Add(_USERCONTROL_XAMLColumn)
        ' From here on the source is contextTable. These five columns map the CONTEXT table's
        ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns. Its PKEY, REFPKEY
        ' and IDX columns get no view column.
        _CONTEXT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUE", contextTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_CONTEXT_VALUEColumn)
        _CONTEXT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEDB", contextTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_CONTEXT_VALUEDBColumn)
        _CONTEXT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEFIC", contextTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_CONTEXT_VALUEFICColumn)
        _CONTEXT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", contextTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
        _CONTEXT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", contextTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_CONTEXT_VALUEQMODEColumn)
    End Sub
#End Region

#Region "ModelRowView"
    ''' <summary>
    ''' Wraps each underlying row in a USERCONTROLRowView and passes Me with it. The row view's
    ''' properties cast _container to USERCONTROLView on every access.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New USERCONTROLView.USERCONTROLRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates. The two are kept matching by hand, so renaming
    ''' or replacing the row view class means changing both.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(USERCONTROLView.USERCONTROLRowView)
        End Get
    End Property
#End Region

End Class
#End Region

Partial Class USERCONTROLView

#Region "Table USERCONTROL"
    Partial Public Class USERCONTROLTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Column Sources"
        ''' <summary>
        ''' The columns are public read-only fields, assigned once in whichever constructor runs.
        ''' PKEY is marked as primary key, and the REFPKEY column of every child table is related to
        ''' it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERCONTROL
        Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERCONTROL
        Public ReadOnly BESCHREIBUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERCONTROL
        Public ReadOnly XAMLColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERCONTROL
        Public ReadOnly CODEBEHINDColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERCONTROL
        Public ReadOnly DLLColumn As ObroFen.Data.Generic.ModelColumn(Of Byte()) 'USERCONTROL
        ''' <summary>
        ''' COPYMODE and DOMAINRESTRICTION are the only Integer columns of this table. They are also
        ''' the only ones built with a second constructor argument, 0.
        ''' </summary>
        Public ReadOnly COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) 'USERCONTROL
        Public ReadOnly DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) 'USERCONTROL
        Public ReadOnly COMPILEXAMLColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERCONTROL

#End Region

#Region "Construction"
        ''' <summary>
        ''' Parameterless form, used by Clone. It builds the same nine columns but creates no child
        ''' tables and no relations, and it has no document.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERCONTROL")

            ' PKEY is flagged as primary key straight after it is created, before AddColumns adds
            ' it to the collection.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
            BESCHREIBUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BESCHREIBUNG")
            XAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("XAML")
            CODEBEHINDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CODEBEHIND")
            DLLColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte())("DLL")
            COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE", 0)
            DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
            COMPILEXAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMPILEXAML")

            ' AddColumns reads the nine fields, so every field must be assigned before this call.
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Document-bound constructor, the one USERCONTROLView uses through its document overload.
        ''' It runs in this order: columns, child tables, relations, InitClass. Each relation looks
        ''' up a child column by table name and column name, so the child tables must exist before
        ''' the relation calls.
        ''' </summary>
        Sub New(ByVal document As USERCONTROLDocument)
            MyBase.New("USERCONTROL", document)

            ' Same nine columns, flags and arguments as the parameterless constructor. A change to
            ' the column list has to be made in both constructors, and in AddColumns.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
            BESCHREIBUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BESCHREIBUNG")
            XAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("XAML")
            CODEBEHINDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CODEBEHIND")
            DLLColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte())("DLL")
            COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE", 0)
            DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
            COMPILEXAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMPILEXAML")

            AddColumns()
            ' Must come before the CreateRelation calls, which reach each child table by name
            ' through Me.Column.
            CreateChildTables()

            ' Each relation ties this table's PKEY to the REFPKEY column of one child table, and
            ' all four pass True as the last argument. The child-row accessors in USERCONTROLRow
            ' search the REFPKEY index with the parent's PKEY, which matches these relations.
            Me.CreateRelation("USERCONTROL_USERCONTROLST01", Me.Columns.Column("PKEY"), Me.Column("USERCONTROLST01", "REFPKEY"), True)
            Me.CreateRelation("USERCONTROL_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            Me.CreateRelation("USERCONTROL_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            Me.CreateRelation("USERCONTROL_CONTEXT", Me.Columns.Column("PKEY"), Me.Column("CONTEXT", "REFPKEY"), True)

            ' InitClass runs last here, after columns, child tables and relations are in place, as
            ' it does last in the parameterless constructor.
            InitClass()
        End Sub
#End Region

#Region "Clone"
        ''' <summary>
        ''' The clone starts from the parameterless constructor, so at construction it has the nine
        ''' columns but no child tables or relations. What InitClone then copies over is up to the
        ''' base class.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERCONTROLTable())
        End Function
#End Region

#Region "Columns"
        ''' <summary>
        ''' Adds the columns in declaration order, PKEY first. Each constructor calls it once, after
        ''' all nine fields are assigned.
        ''' </summary>
        Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(BEZEICHNUNGColumn)
                Me.Columns.Add(BESCHREIBUNGColumn)
                Me.Columns.Add(XAMLColumn)
                Me.Columns.Add(CODEBEHINDColumn)
                Me.Columns.Add(DLLColumn)
                Me.Columns.Add(COPYMODEColumn)
                Me.Columns.Add(DOMAINRESTRICTIONColumn)
                Me.Columns.Add(COMPILEXAMLColumn)
        End Sub
#End Region


#Region "Child tables"
        ''' <summary>
        ''' Overridable, so a derived table can build other children. The relation calls in the
        ''' document constructor still need tables named USERCONTROLST01, USERDATZUIDBER,
        ''' USERDATAENIDBER and CONTEXT, each with a REFPKEY column. USERCONTROLST01's table type
        ''' comes from USERCONTROLST01View; the other three are nested in USERCONTROLView.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The new tables are kept only in locals, and each receives Me as its parent. The
            ' relation calls that follow reach them by name, not through these variables.
            Dim USERCONTROLST01 As New USERCONTROLST01View.USERCONTROLST01Table(Me)
            Dim USERDATZUIDBER As New USERCONTROLView.USERDATZUIDBERTable(Me)
            Dim USERDATAENIDBER As New USERCONTROLView.USERDATAENIDBERTable(Me)
            Dim CONTEXT As New USERCONTROLView.CONTEXTTable(Me)
        End Sub
#End Region

#Region "CreateView"

        ''' <summary>
        ''' Returns a new view over this table through the table overload of the USERCONTROLView
        ''' constructor.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New USERCONTROLView(Me)
        End Function
#End Region

#Region "ModelRow and -RowView"

#Region "Generated code"
        ''' <summary>
        ''' A new base row takes the shared initialPrimaryKeyValue as its key. The child tables
        ''' instead use each row's own RowIdentifier. The child accessors search and fill REFPKEY
        ''' with whatever PKEY holds at the moment they run, so children created before the key is
        ''' replaced are tied to this initial value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates a typed row and runs InitRow on it. The child accessors follow their own NewRow
        ''' calls with AddRow, so attaching a row to its table is a separate step from creating it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERCONTROLRow(Me))
        End Function


        ''' <summary>
        ''' Must match the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERCONTROLRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as the base table. The three child tables here report TT_PROPVALUEMEMO
        ''' instead.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TT_BASE
            End Get
        End Property


#End Region

#Region "Generated code"
        ''' <summary>
        ''' Typed row for the base table. Every property casts the container to USERCONTROLTable on
        ''' each access, so a row whose container is any other table type throws
        ''' InvalidCastException on its first property use.
        ''' </summary>
        Public Class USERCONTROLRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As USERCONTROLTable)
                MyBase.New(table)
            End Sub

#Region "Properties"

            ''' <summary>
            ''' The child accessors look up REFPKEY with the current PKEY. Children whose REFPKEY
            ''' still holds an earlier PKEY are not found by them, and a new child is created
            ''' instead.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property BESCHREIBUNG() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).BESCHREIBUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).BESCHREIBUNGColumn, value)
                End Set
            End Property

            Public Property XAML() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).XAMLColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).XAMLColumn, value)
                End Set
            End Property

            Public Property CODEBEHIND() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).CODEBEHINDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).CODEBEHINDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the whole byte array through the DLL column.
            ''' </summary>
            Public Property DLL() As Byte()
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).DLLColumn)
                End Get
                Set(ByVal value As Byte())
                    Me.Set(DirectCast(me._container, USERCONTROLTable).DLLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer value of the COPYMODE column, which the table creates with 0 as its second
            ''' argument.
            ''' </summary>
            Public Property COPYMODE() As Integer
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).COPYMODEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).COPYMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer value of the DOMAINRESTRICTION column, created with 0 as its second
            ''' argument, like COPYMODE.
            ''' </summary>
            Public Property DOMAINRESTRICTION() As Integer
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).DOMAINRESTRICTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).DOMAINRESTRICTIONColumn, value)
                End Set
            End Property

            Public Property COMPILEXAML() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERCONTROLTable).COMPILEXAMLColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERCONTROLTable).COMPILEXAMLColumn, value)
                End Set
            End Property

#End Region

#Region "Parent Rows"
#End Region

#Region "Child Rows"
            ''' <summary>
            ''' Indexer to get USERCONTROLST01 rows by rowIndex.
            ''' </summary>
            ''' <param name="rowIndex">Index of requested row.</param>
            ''' <param name="ensureRow">'true' means: a row with the given index will be created if it not already exists.</param>
            Public ReadOnly Property USERCONTROLST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As _
                USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row
                Get
                    ' Returns the child at rowIndex among the children whose REFPKEY equals this
                    ' row's PKEY, in the order the index gives. When rowIndex is beyond the last
                    ' child, ensureRow True appends rows until it exists, and ensureRow False
                    ' returns Nothing. A negative rowIndex always passes the count check and goes
                    ' to Item.
                    Dim result As USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row
                    Dim tab As USERCONTROLST01View.USERCONTROLST01Table = Me.GetSafeChildTableProperties("USERCONTROLST01")
                    ' The collection from this lookup drives both the range check and the fill
                    ' loop, so its Count is the number of existing children for this PKEY.
                    Dim result2 As ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                    If result2.Count > rowIndex Then
                        result = result2.Item(rowIndex)
                    Else
                        If ensureRow Then
                            ' With one existing child and rowIndex 3, the loop adds children with
                            ' IDX 1, 2 and 3 and returns the last of them. The loop stops only if
                            ' result2.Count grows as AddRow adds rows with this REFPKEY.
                            Do
                                result = tab.NewRow()
                                ' Replaces whatever key NewRow gave the row with a new GUID
                                ' written as 32 hex digits without hyphens.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Sets the foreign key before AddRow, so the added row falls under
                                ' this parent's PKEY in the REFPKEY index.
                                result.REFPKEY = Me.PKEY
                                ' IDX is the count before this row is added. The first child of an
                                ' empty parent therefore gets 0, and each later one gets the next
                                ' number.
                                result.IDX = result2.Count
                                tab.AddRow(result)
                            Loop While result2.Count <= rowIndex
                        Else
                            ' Without ensureRow, an index beyond the existing children returns
                            ' Nothing and adds no rows.
                            result = Nothing
                        End If 
                    End If 
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Returns an enumerable of all USERCONTROLST01 childrows.
            ''' </summary>
            Public ReadOnly Property USERCONTROLST01_Rows() As System.Collections.Generic.IEnumerable(Of USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row)
                Get
                    ' Uses the same REFPKEY lookup as the indexer and casts each element to
                    ' USERCONTROLST01Row. It never creates rows, and when there are no children
                    ' the sequence is empty.
                    Dim tab As USERCONTROLST01View.USERCONTROLST01Table = Me.GetSafeChildTableProperties("USERCONTROLST01")

                    Return tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row)()
                End Get
            End Property


            Public ReadOnly Property USERDATZUIDBER_Row() As USERCONTROLView.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    ' Returns the first child whose REFPKEY equals PKEY. If there is none, it
                    ' creates one, keys it and adds it, so even a plain read can add a row to the
                    ' child table. Unlike the USERCONTROLST01 accessor, it leaves IDX unset, and
                    ' if several children share the REFPKEY it uses only the first.
                    Dim result As USERCONTROLView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim tab As USERCONTROLView.USERDATZUIDBERTable = Me.GetSafeChildTableProperties("USERDATZUIDBER")
                    Dim result2 As ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                    If result2.Count <> 0 Then
                        result = result2.Item(0)
                    Else
                        ' Same creation steps as in the USERCONTROLST01 indexer: a new GUID key,
                        ' the parent key, then AddRow.
                        result = tab.NewRow()
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        tab.AddRow(result)
                    End If 
                    Return result
                End Get
            End Property

            Public Property Author() As String
                Get
                    ' Reading Author goes through USERDATZUIDBER_Row, so it adds the child row
                    ' when none exists yet. The value returned is VALUEDB, not VALUE.
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATZUIDBER_Row
                        ' An equal value leaves the child row untouched. A different value goes to
                        ' both VALUEDB and VALUE. For example, with VALUEDB holding "a", setting
                        ' "b" leaves both VALUEDB and VALUE holding "b".
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property Author_DESC() As String
                Get
                    ' Reads VALUE, which the Author setter keeps equal to VALUEDB. The two differ
                    ' only when VALUE or VALUEDB is written directly on the child row.
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property


            Public ReadOnly Property USERDATAENIDBER_Row() As USERCONTROLView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' Same find-or-create pattern as USERDATZUIDBER_Row, applied to the
                    ' USERDATAENIDBER child table. The first matching child is used, and a read
                    ' adds a keyed child when there is none.
                    Dim result As USERCONTROLView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim tab As USERCONTROLView.USERDATAENIDBERTable = Me.GetSafeChildTableProperties("USERDATAENIDBER")
                    Dim result2 As ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                    If result2.Count <> 0 Then
                        result = result2.Item(0)
                    Else
                        result = tab.NewRow()
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        tab.AddRow(result)
                    End If 
                    Return result
                End Get
            End Property

            Public Property LastModifiedBy() As String
                Get
                    ' Reading LastModifiedBy may add the USERDATAENIDBER child row, just as Author
                    ' does for its table. It returns VALUEDB.
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATAENIDBER_Row
                        ' Same rule as Author: no write when the value is unchanged; otherwise
                        ' VALUEDB and VALUE both take the new string.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    ' Reads VALUE of the USERDATAENIDBER child, which the setter above mirrors
                    ' from VALUEDB.
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property


            Public ReadOnly Property CONTEXT_Row() As USERCONTROLView.CONTEXTTable.CONTEXTRow
                Get
                    ' Same find-or-create pattern for the CONTEXT child table. That is also the
                    ' table whose VALUE columns the view exposes as its CONTEXT_ columns.
                    Dim result As USERCONTROLView.CONTEXTTable.CONTEXTRow
                    Dim tab As USERCONTROLView.CONTEXTTable = Me.GetSafeChildTableProperties("CONTEXT")
                    Dim result2 As ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                    If result2.Count <> 0 Then
                        result = result2.Item(0)
                    Else
                        result = tab.NewRow()
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        tab.AddRow(result)
                    End If 
                    Return result
                End Get
            End Property

            Public Property [CONTEXT]() As String
                Get
                    ' Returns VALUEDB of the CONTEXT child, creating that child first if it is
                    ' missing.
                    Return CONTEXT_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.CONTEXT_Row
                        ' Same write rule as Author. VALUEDB takes the value and VALUE mirrors it,
                        ' and the view shows these two columns under the display names CONTEXT and
                        ' CONTEXT_DESC.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property [CONTEXT_DESC]() As String
                Get
                    ' Reads VALUE of the CONTEXT child, which the view shows as CONTEXT_DESC.
                    Return CONTEXT_Row.VALUE
                End Get
            End Property

#End Region


        End Class
#End Region

#End Region


    End Class

#End Region

#Region "Table USERDATZUIDBER"
    Partial Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Column Sources"
        ''' <summary>
        ''' Thirteen columns: key, parent reference and IDX, then ID and VALUE groups, each with
        ''' FIC, QMODE, INFOCONDPARAM and DB variants. USERCONTROLRow reads or writes only PKEY,
        ''' REFPKEY, VALUE and VALUEDB of this table.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        ''' <summary>
        ''' Holds the PKEY of the owning USERCONTROL row. The parent's relation and the REFPKEY
        ''' index used by USERCONTROLRow both rely on this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) 'USERDATZUIDBER
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATZUIDBER

#End Region

#Region "Construction"
        ''' <summary>
        ''' Parameterless form used by Clone. It builds the same thirteen columns with no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            ' IDX is the only Integer column of this table and is built with 0 as its second
            ' argument. USERDATZUIDBER_Row never sets it.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Builds this table as a child of the given USERCONTROLTable and is called from
        ''' CreateChildTables. It creates no relation itself; the parent's document constructor
        ''' creates the PKEY-to-REFPKEY relation to it.
        ''' </summary>
        Sub New(ByVal parentTable As USERCONTROLTable)
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub
#End Region

#Region "Clone"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATZUIDBERTable())
        End Function
#End Region

#Region "Columns"
        ''' <summary>
        ''' Adds the thirteen columns in declaration order. Both constructors call it once, after
        ''' every field is assigned.
        ''' </summary>
        Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
        End Sub
#End Region


#Region "ModelRow and -RowView"
        ''' <summary>
        ''' A new child row starts with its RowIdentifier as primary key. USERCONTROLRow overwrites
        ''' that key with a new GUID string before calling AddRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property


        ''' <summary>
        ''' The three child tables all report this kind, while the base table reports TT_BASE.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TT_PROPVALUEMEMO
            End Get
        End Property


#Region "Generated code"
        ''' <summary>
        ''' Typed row for this child table. Each property casts the container to USERDATZUIDBERTable
        ''' on every access.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' USERDATZUIDBER_Row leaves IDX unset, so it keeps whatever the row was created with.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' USERCONTROLRow.Author writes this column together with VALUEDB, and Author_DESC
            ''' reads it.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Author getter returns this column, and the Author setter compares against it.
            ''' Writing it through this property sets VALUEDB alone, without the mirroring into
            ''' VALUE that Author does.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

#Region "Parent Rows"
#End Region

#Region "Child Rows"
#End Region


        End Class
#End Region


#End Region

    End Class

#End Region

#Region "Table USERDATAENIDBER"
    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Column Sources"
        ''' <summary>
        ''' Same thirteen-column layout as USERDATZUIDBER. USERCONTROLRow uses PKEY, REFPKEY, VALUE
        ''' and VALUEDB of this table for LastModifiedBy.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) 'USERDATAENIDBER
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'USERDATAENIDBER

#End Region

#Region "Construction"
        ''' <summary>
        ''' Parameterless form for Clone, with the same columns and no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Built by CreateChildTables with the base table as parent. The relation to this table is
        ''' created by the parent, not here.
        ''' </summary>
        Sub New(ByVal parentTable As USERCONTROLTable)
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub
#End Region

#Region "Clone"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATAENIDBERTable())
        End Function
#End Region

#Region "Columns"
        ''' <summary>
        ''' Adds the thirteen columns in declaration order, once per constructor.
        ''' </summary>
        Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
        End Sub
#End Region


#Region "ModelRow and -RowView"
        ''' <summary>
        ''' Same RowIdentifier-based initial key as the other child tables. USERDATAENIDBER_Row
        ''' replaces it with a GUID string before AddRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property


        ''' <summary>
        ''' Same kind as the other two child tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TT_PROPVALUEMEMO
            End Get
        End Property


#Region "Generated code"
        ''' <summary>
        ''' Typed row for this child table. Each property casts the container to
        ''' USERDATAENIDBERTable, so a row from another table fails on first use.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written with VALUEDB by the LastModifiedBy setter and read by LastModifiedBy_DESC.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returned by LastModifiedBy and compared by its setter. Writing it here alone leaves
            ''' VALUE unchanged.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

#Region "Parent Rows"
#End Region

#Region "Child Rows"
#End Region


        End Class
#End Region


#End Region

    End Class

#End Region

#Region "Table CONTEXT"
    Partial Public Class CONTEXTTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Column Sources"
        ''' <summary>
        ''' Eight columns: unlike the two other child tables, this one has no ID group. The view
        ''' maps five of them, VALUE and its FIC, QMODE, INFOCONDPARAM and DB variants, into its
        ''' CONTEXT_ columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) 'CONTEXT
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) 'CONTEXT

#End Region

#Region "Construction"
        ''' <summary>
        ''' Parameterless form for Clone, with the same eight columns and no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CONTEXT")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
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
        ''' Built by CreateChildTables with the base table as parent. The base table's document
        ''' constructor creates the USERCONTROL_CONTEXT relation that links this table's REFPKEY to
        ''' the parent's PKEY.
        ''' </summary>
        Sub New(ByVal parentTable As USERCONTROLTable)
            MyBase.New("CONTEXT", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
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
#End Region

#Region "Clone"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New CONTEXTTable())
        End Function
#End Region

#Region "Columns"
        ''' <summary>
        ''' Adds the eight columns in declaration order, once per constructor.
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


#Region "ModelRow and -RowView"
        ''' <summary>
        ''' A new row takes its RowIdentifier as its key. CONTEXT_Row overwrites it with a GUID
        ''' string before AddRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New CONTEXTRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CONTEXTRow)
            End Get
        End Property


        ''' <summary>
        ''' Same kind as the other two child tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TT_PROPVALUEMEMO
            End Get
        End Property


#Region "Generated code"
        ''' <summary>
        ''' Typed row for CONTEXT. Every property casts the container to CONTEXTTable.
        ''' </summary>
        Public Class CONTEXTRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As CONTEXTTable)
                MyBase.New(table)
            End Sub

#Region "Properties"

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(me._container, CONTEXTTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view exposes this column as CONTEXT_VALUE under the display name CONTEXT_DESC.
            ''' USERCONTROLRow.CONTEXT writes it along with VALUEDB.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view exposes this column as CONTEXT_VALUEDB under the display name CONTEXT.
            ''' USERCONTROLRow.CONTEXT returns it and compares against it.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(me._container, CONTEXTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(me._container, CONTEXTTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

#Region "Parent Rows"
#End Region

#Region "Child Rows"
#End Region


        End Class
#End Region


#End Region

    End Class

#End Region

End Class


    Partial Public Class USERCONTROLView

        Partial Public Class USERCONTROLRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view properties read and write through the view's columns, casting _container to
            ''' USERCONTROLView on each access. Their DisplayName attributes drop the USERCONTROL_
            ''' prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHREIBUNG")> _
            Public Property USERCONTROL_BESCHREIBUNG() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_BESCHREIBUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_BESCHREIBUNGColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property USERCONTROL_BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CODEBEHIND")> _
            Public Property USERCONTROL_CODEBEHIND() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_CODEBEHINDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_CODEBEHINDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMPILEXAML")> _
            Public Property USERCONTROL_COMPILEXAML() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_COMPILEXAMLColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_COMPILEXAMLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer property over the view's COPYMODE column, whose table column is created with
            ''' 0 as its second argument.
            ''' </summary>
            <System.ComponentModel.DisplayName("COPYMODE")> _
            Public Property USERCONTROL_COPYMODE() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_COPYMODEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_COPYMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Passes whole byte arrays to and from the view's DLL column.
            ''' </summary>
            <System.ComponentModel.DisplayName("DLL")> _
            Public Property USERCONTROL_DLL() As Byte()
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_DLLColumn)
                End Get
                Set(ByVal value As Byte())
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_DLLColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOMAINRESTRICTION")> _
            Public Property USERCONTROL_DOMAINRESTRICTION() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_DOMAINRESTRICTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_DOMAINRESTRICTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writes the base table's primary key through the view. USERCONTROLRow's child lookups
            ''' use whatever value is current when they run.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property USERCONTROL_PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("XAML")> _
            Public Property USERCONTROL_XAML() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).USERCONTROL_XAMLColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).USERCONTROL_XAMLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as CONTEXT_DESC and backed by CONTEXT's VALUE, the same column that
            ''' USERCONTROLRow.CONTEXT_DESC reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT_DESC")> _
            Public Property [CONTEXT_VALUE]() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as CONTEXT and backed by CONTEXT's VALUEDB. This setter passes the value to
            ''' the VALUEDB view column only; the mirroring into VALUE done by
            ''' USERCONTROLRow.CONTEXT is not part of it.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT")> _
            Public Property [CONTEXT_VALUEDB]() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining CONTEXT properties keep their own names as display names and map one
            ''' view column each.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")> _
            Public Property [CONTEXT_VALUEFIC]() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")> _
            Public Property [CONTEXT_VALUEINFOCONDPARAM]() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")> _
            Public Property [CONTEXT_VALUEQMODE]() As String
                Get
                    Return Me.Get(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, USERCONTROLView).CONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class


End Namespace
