Imports ObroFen.Schema
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Interfaces
Namespace BaseTypes.P6.K499
    ''' <summary>
    ''' A flat view over K499 that adds the value columns of the LDSLBER and VG02BER child tables.
    ''' Each view column name is prefixed with its table name, so the two VALUE columns do not
    ''' clash. The user-data tables have no columns here. Their values are reached through
    ''' K499Row.LastModifiedBy and Author.
    ''' </summary>
    Public Class K499View

        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Fields"

        ''' <summary>
        ''' Filled by CreateColumns and Nothing until it has run. K499RowView reads these fields
        ''' directly through _container.
        ''' </summary>
        Protected _K499_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Like the first field above, each of these is set once in CreateColumns and then read
        ''' both by the matching public property and by K499RowView. The two type arguments are the
        ''' same and follow the table column being wrapped: String here because K499Table declares
        ''' BEZEICHNUNG01Column as ModelColumn(Of String).
        ''' </summary>
        Protected _K499_BEZEICHNUNG01Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_BEZEICHNUNG02Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_BEZEICHNUNG03Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_BEZEICHNUNG04Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_BEZEICHNUNG05Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The four date fields use ModelColumn(Of Date, Date) because K499Table declares DATUMÄN1,
        ''' DATUMÄN2, DATUMÄN3 and DATUMZU as ModelColumn(Of Date). If a table column's type
        ''' changes, five places must change with it: this field, its CreateColumns line, the public
        ''' property, the K499RowView property and the table column itself.
        ''' </summary>
        Protected _K499_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K499_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K499_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K499_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' The K499 key is kept as an ordinary view column next to the data columns. The child
        ''' tables' own PKEY, REFPKEY and IDX columns get no fields in this view.
        ''' </summary>
        Protected _K499_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The only Integer field of the view, mirroring PRIORITAETColumn in K499Table, which is
        ''' ModelColumn(Of Integer). K499RowView.K499_PRIORITAET reads it with Get(Of Integer).
        ''' </summary>
        Protected _K499_PRIORITAETColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The RT_FIPASPR fields come in four numbered pairs of ID and BEZEICHNUNG. Here all
        ''' BEZEICHNUNG fields come before all ID fields, which is name order, while K499Table adds
        ''' them as RT_FIPASPRID1, RT_FIPASPRBEZEICHNUNG1, RT_FIPASPRID2 and so on.
        ''' </summary>
        Protected _K499_RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' USERÄN1 to USERÄN3 and USERZU are plain String columns of the K499 row itself. They have
        ''' no link to the USERDATAENIDBER and USERDATZUIDBER child rows that K499Row.LastModifiedBy
        ''' and Author read. Setting one of these columns does not change those child rows, and
        ''' setting LastModifiedBy or Author does not change these columns.
        ''' </summary>
        Protected _K499_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K499_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Each child table contributes five String fields. VALUE and VALUEDB form the pair that
        ''' K499RowView labels LDSLBER_DESC and LDSLBER. VALUEDB is also the column that
        ''' K499Row.LDSLEl reads and writes directly on a child row.
        ''' </summary>
        Protected _LDSLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The VG02BER block holds the same five column names as LDSLBER, in the same order. Each
        ''' wraps the column of the same name in VG02BERView.VG02BERTable. K499Row.VG02El works on
        ''' the VALUEDB column of that table.
        ''' </summary>
        Protected _VG02BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VG02BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VG02BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VG02BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VG02BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "Public Constructors"

        ''' <summary>
        ''' Each call builds a new K499Table for the document, complete with its child tables and
        ''' relations.
        ''' </summary>
        Public Sub New(document As K499Document)
            ' MyClass.New calls the K499Table overload of this class directly, so construction
            ' from a document takes the same path as construction from a ready table. The new
            ' table is passed straight on and stored nowhere else here. A second view built from
            ' the same document therefore gets a table of its own instead of sharing this one.
            MyClass.New(New K499Table(document))

        End Sub

        ''' <summary>
        ''' CreateColumns reads this table back as _tables.Value("K499") and its children as
        ''' "LDSLBER" and "VG02BER". mt must therefore carry those child tables, which the document
        ''' constructor of K499Table creates and the protected one does not.
        ''' </summary>
        Public Sub New(mt As K499Table)
            ' The string "K499" given to the base is the same key that CreateColumns later uses in
            ' _tables.Value("K499"), and mt is the table behind it. A K499Table made by the
            ' protected constructor, for example by Clone, has no child tables of its own unless
            ' InitClone adds them.
            MyBase.New("K499", mt)
        End Sub

        ''' <summary>
        ''' A view limited by relation to the rows under parentRow. This overload takes a row view
        ''' as parent.
        ''' </summary>
        Public Sub New(parentRow As K499RowView, relation As ObroFen.Data.ModelRelation)
            ' Both parent-based overloads pass the table name "K499" and leave the choice of rows
            ' to the base view. The relation is handed on unchanged, and this class does not test
            ' whether it ends at K499.
            MyBase.New("K499", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as above, with a plain K499Row as parent.
        ''' </summary>
        Public Sub New(parentRow As K499Table.K499Row, relation As ObroFen.Data.ModelRelation)
            ' Taking K499Table.K499Row lets a caller start from a table row without first building
            ' a row view. Otherwise it behaves like the overload above.
            MyBase.New("K499", parentRow, relation)
        End Sub


#End Region

#Region "Protected Methods"

        ''' <summary>
        ''' Each view column wraps the table column of the same name and adds the table prefix. The
        ''' K499 columns are listed in name order, not in the table's own column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The lookups rely on the tables being present under these exact names and of these
            ' types.
            Dim mt_K499 As K499Table = _tables.Value("K499")
            ' The declared type is the nested LDSLBERView.LDSLBERTable, the same class that
            ' K499Table.CreateChildTables constructs with the K499 table as parent. The value from
            ' _tables is converted to that type on assignment. An entry of another type under this
            ' name therefore fails here, before any view column has been created.
            Dim mt_LDSLBER As LDSLBERView.LDSLBERTable = _tables.Value("LDSLBER")
            ' Only these three tables are read. The two user-data child tables are never looked
            ' up, because no view column is built from them.
            Dim mt_VG02BER As VG02BERView.VG02BERTable = _tables.Value("VG02BER")

#Region "K499"
            ' The view name "K499_BEZEICHNUNG" is what K499RowView reaches through
            ' _K499_BEZEICHNUNGColumn. The DisplayName there drops the prefix.
            _K499_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_BEZEICHNUNG", mt_K499.BEZEICHNUNGColumn)
            ' Every column is added right after it is created, so the order of the Add calls is
            ' the view's column order. That order is the twenty-four K499 columns first, then five
            ' LDSLBER columns, then five VG02BER columns, thirty-four in all. A new column needs a
            ' field, a create-and-add pair here, a public property and a K499RowView property.
            Columns.Add(_K499_BEZEICHNUNGColumn)
            ' The five numbered BEZEICHNUNG columns follow the unnumbered one. Together they cover
            ' BEZEICHNUNG and BEZEICHNUNG01 to BEZEICHNUNG05 of K499Table, each bound to its own
            ' column object.
            _K499_BEZEICHNUNG01Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_BEZEICHNUNG01", mt_K499.BEZEICHNUNG01Column)
            Columns.Add(_K499_BEZEICHNUNG01Column)
            _K499_BEZEICHNUNG02Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_BEZEICHNUNG02", mt_K499.BEZEICHNUNG02Column)
            Columns.Add(_K499_BEZEICHNUNG02Column)
            _K499_BEZEICHNUNG03Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_BEZEICHNUNG03", mt_K499.BEZEICHNUNG03Column)
            Columns.Add(_K499_BEZEICHNUNG03Column)
            _K499_BEZEICHNUNG04Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_BEZEICHNUNG04", mt_K499.BEZEICHNUNG04Column)
            Columns.Add(_K499_BEZEICHNUNG04Column)
            _K499_BEZEICHNUNG05Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_BEZEICHNUNG05", mt_K499.BEZEICHNUNG05Column)
            Columns.Add(_K499_BEZEICHNUNG05Column)
            ' The view column name keeps the table column name after the prefix, umlaut included,
            ' so K499_DATUMÄN1 wraps DATUMÄN1. The K499RowView DisplayName repeats the table name
            ' exactly. A rename therefore has to be made in the table, here and in the attribute
            ' together.
            _K499_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K499_DATUMÄN1", mt_K499.DATUMÄN1Column)
            Columns.Add(_K499_DATUMÄN1Column)
            _K499_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K499_DATUMÄN2", mt_K499.DATUMÄN2Column)
            Columns.Add(_K499_DATUMÄN2Column)
            _K499_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K499_DATUMÄN3", mt_K499.DATUMÄN3Column)
            Columns.Add(_K499_DATUMÄN3Column)
            ' DATUMZU follows the three numbered date columns because of name order. In the table
            ' it comes after USERÄN3 instead.
            _K499_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K499_DATUMZU", mt_K499.DATUMZUColumn)
            Columns.Add(_K499_DATUMZUColumn)
            ' PKEY sits in the middle of the view because of name order, although it is the first
            ' column of the table. It is the value every K499Row child lookup compares with
            ' REFPKEY. If a write through this view column changes a row's PKEY, the existing
            ' child rows of that row no longer match it.
            _K499_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_PKEY", mt_K499.PKEYColumn)
            Columns.Add(_K499_PKEYColumn)
            ' PRIORITAET is wrapped with the same Integer type on both sides, so its values pass
            ' between view and table without conversion in this class.
            _K499_PRIORITAETColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K499_PRIORITAET", mt_K499.PRIORITAETColumn)
            Columns.Add(_K499_PRIORITAETColumn)
            ' All four BEZEICHNUNG columns of the RT_FIPASPR pairs are added before the four ID
            ' columns. Code that needs RT_FIPASPRID1 next to RT_FIPASPRBEZEICHNUNG1 should look
            ' both up by name, because their positions in this view differ from those in the
            ' table.
            _K499_RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRBEZEICHNUNG1", mt_K499.RT_FIPASPRBEZEICHNUNG1Column)
            Columns.Add(_K499_RT_FIPASPRBEZEICHNUNG1Column)
            _K499_RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRBEZEICHNUNG2", mt_K499.RT_FIPASPRBEZEICHNUNG2Column)
            Columns.Add(_K499_RT_FIPASPRBEZEICHNUNG2Column)
            _K499_RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRBEZEICHNUNG3", mt_K499.RT_FIPASPRBEZEICHNUNG3Column)
            Columns.Add(_K499_RT_FIPASPRBEZEICHNUNG3Column)
            _K499_RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRBEZEICHNUNG4", mt_K499.RT_FIPASPRBEZEICHNUNG4Column)
            Columns.Add(_K499_RT_FIPASPRBEZEICHNUNG4Column)
            ' RT_FIPASPRID1 to RT_FIPASPRID4 come after all the BEZEICHNUNG columns. Each wraps
            ' the ID column with the same number in K499Table.
            _K499_RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRID1", mt_K499.RT_FIPASPRID1Column)
            Columns.Add(_K499_RT_FIPASPRID1Column)
            _K499_RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRID2", mt_K499.RT_FIPASPRID2Column)
            Columns.Add(_K499_RT_FIPASPRID2Column)
            _K499_RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRID3", mt_K499.RT_FIPASPRID3Column)
            Columns.Add(_K499_RT_FIPASPRID3Column)
            _K499_RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_RT_FIPASPRID4", mt_K499.RT_FIPASPRID4Column)
            Columns.Add(_K499_RT_FIPASPRID4Column)
            ' The USER columns close the K499 part of the view. USERZU is the last of the
            ' twenty-four, so the first LDSLBER column follows it directly.
            _K499_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_USERÄN1", mt_K499.USERÄN1Column)
            Columns.Add(_K499_USERÄN1Column)
            _K499_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_USERÄN2", mt_K499.USERÄN2Column)
            Columns.Add(_K499_USERÄN2Column)
            _K499_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_USERÄN3", mt_K499.USERÄN3Column)
            Columns.Add(_K499_USERÄN3Column)
            _K499_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K499_USERZU", mt_K499.USERZUColumn)
            Columns.Add(_K499_USERZUColumn)
#End Region

#Region "LDSLBER"

            ' Only value columns of LDSLBER are exposed. Its keys and IDX stay out of the view.
            _LDSLBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LDSLBER_VALUE", mt_LDSLBER.VALUEColumn)

            ' Adding the LDSLBER columns after every K499 column keeps all child-table columns at
            ' the end of the view. The rows of this view are K499 rows, because NewRow wraps only
            ' K499Row. This class does not decide which LDSLBER row supplies this column's value
            ' for a given K499 row.
            Columns.Add(_LDSLBER_VALUEColumn)

            ' VALUEDB is the stored half of the pair. K499Row.LDSLEl reads and writes this same
            ' table column on the child row at a given position.
            _LDSLBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LDSLBER_VALUEDB", mt_LDSLBER.VALUEDBColumn)

            Columns.Add(_LDSLBER_VALUEDBColumn)

            ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are passed through under their table
            ' names after the prefix. In this file they are used only by the view column, its
            ' public property and the K499RowView property.
            _LDSLBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LDSLBER_VALUEFIC", mt_LDSLBER.VALUEFICColumn)

            Columns.Add(_LDSLBER_VALUEFICColumn)

            _LDSLBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LDSLBER_VALUEINFOCONDPARAM", mt_LDSLBER.VALUEINFOCONDPARAMColumn)

            Columns.Add(_LDSLBER_VALUEINFOCONDPARAMColumn)

            ' VALUEQMODE closes the LDSLBER block. VG02BER below uses the same order of the same
            ' five columns.
            _LDSLBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LDSLBER_VALUEQMODE", mt_LDSLBER.VALUEQMODEColumn)

            Columns.Add(_LDSLBER_VALUEQMODEColumn)

#End Region

#Region "VG02BER"

            ' Same five value columns as for LDSLBER, taken from the VG02BER table.
            _VG02BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VG02BER_VALUE", mt_VG02BER.VALUEColumn)

            ' mt_VG02BER was looked up as VG02BERView.VG02BERTable at the start. Each column here
            ' therefore binds to that table's column object, not to the LDSLBER column of the same
            ' name.
            Columns.Add(_VG02BER_VALUEColumn)

            ' VG02BER_VALUEDB wraps the column that K499Row.VG02El reads and writes on a child row
            ' reached through VG02BER_Row.
            _VG02BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VG02BER_VALUEDB", mt_VG02BER.VALUEDBColumn)

            Columns.Add(_VG02BER_VALUEDBColumn)

            _VG02BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VG02BER_VALUEFIC", mt_VG02BER.VALUEFICColumn)

            Columns.Add(_VG02BER_VALUEFICColumn)

            _VG02BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VG02BER_VALUEINFOCONDPARAM", mt_VG02BER.VALUEINFOCONDPARAMColumn)

            Columns.Add(_VG02BER_VALUEINFOCONDPARAMColumn)

            _VG02BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VG02BER_VALUEQMODE", mt_VG02BER.VALUEQMODEColumn)

            ' After this Add every field declared at the top of the class has been set, so none of
            ' the public properties below returns Nothing any more.
            Columns.Add(_VG02BER_VALUEQMODEColumn)

#End Region


        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The properties only hand back the Protected fields. Having no setters, they stop callers
        ''' outside the class hierarchy from swapping a view column, while a subclass can still
        ''' assign the fields directly.
        ''' </summary>
        Public ReadOnly Property K499_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property K499_BEZEICHNUNG01Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_BEZEICHNUNG01Column
            End Get
        End Property
        Public ReadOnly Property K499_BEZEICHNUNG02Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_BEZEICHNUNG02Column
            End Get
        End Property
        Public ReadOnly Property K499_BEZEICHNUNG03Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_BEZEICHNUNG03Column
            End Get
        End Property
        Public ReadOnly Property K499_BEZEICHNUNG04Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_BEZEICHNUNG04Column
            End Get
        End Property
        Public ReadOnly Property K499_BEZEICHNUNG05Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_BEZEICHNUNG05Column
            End Get
        End Property
        ''' <summary>
        ''' Returns the same object that K499RowView.K499_DATUMÄN1 passes to Get(Of Date). A column
        ''' obtained here therefore names exactly the value the row view reads.
        ''' </summary>
        Public ReadOnly Property K499_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _K499_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property K499_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _K499_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property K499_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _K499_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property K499_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _K499_DATUMZUColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps the PKEY column of K499Table, the only column flagged IsPKey there. The view
        ''' column is created without a key flag of its own.
        ''' </summary>
        Public ReadOnly Property K499_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K499_PRIORITAETColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _K499_PRIORITAETColumn
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRBEZEICHNUNG1Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRBEZEICHNUNG2Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRBEZEICHNUNG3Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRBEZEICHNUNG4Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRID1Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRID2Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRID3Column
            End Get
        End Property
        Public ReadOnly Property K499_RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_RT_FIPASPRID4Column
            End Get
        End Property
        Public ReadOnly Property K499_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property K499_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property K499_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property K499_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K499_USERZUColumn
            End Get
        End Property
        ''' <summary>
        ''' LDSLBER_VALUEColumn is the column that K499RowView labels LDSLBER_DESC.
        ''' LDSLBER_VALUEDBColumn below is the one it labels LDSLBER. The property names keep the
        ''' table column names.
        ''' </summary>
        Public ReadOnly Property LDSLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property LDSLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property LDSLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property LDSLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property LDSLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' VG02BER_VALUEColumn and VG02BER_VALUEDBColumn form the same pair for VG02BER.
        ''' K499RowView labels them VG02BER_DESC and VG02BER.
        ''' </summary>
        Public ReadOnly Property VG02BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VG02BER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VG02BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VG02BER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property VG02BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VG02BER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VG02BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VG02BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' This is the last of the thirty-four column properties. There is one for each field
        ''' above, in the same order as the fields.
        ''' </summary>
        Public ReadOnly Property VG02BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VG02BER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The base handler covers loadable. The view also listens on LDSLBER and VG02BER, the two
        ''' child tables whose columns appear in it. The user-data tables are not registered.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
            ' The base call runs first and covers loadable itself. The two lines below then call
            ' the Shared ModelView.AddLoadedHandler with this view and one child table each. The
            ' lookup here goes through the Tables property, while CreateColumns uses the _tables
            ' field. Both must resolve the names LDSLBER and VG02BER.
            MyBase.AddLoadedHandler(loadable)

            ' The lookup by name needs the child table to exist under "LDSLBER" in Tables.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("LDSLBER"))
            ' This runs after the LDSLBER registration. Anything Tables.Value does for a missing
            ' VG02BER entry therefore happens with the base handler and the LDSLBER handler
            ' already attached.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("VG02BER"))

        End Sub


#End Region

        ''' <summary>
        ''' CType throws InvalidCastException when innerRow is not a K499Row, so this view wraps
        ''' only rows of K499Table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' The base hands rows over as ModelRowBase. This override narrows them to K499Row and
            ' wraps each in a K499RowView bound to Me. Me is the _container that every K499RowView
            ' property casts back to K499View.
            Return New K499RowView(Me, CType(innerRow, K499Table.K499Row))
        End Function

        ''' <summary>
        ''' Must match the type NewRow creates, K499RowView. The table's own RowType is K499Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Reporting K499RowView lets code that asks the view for its row type get the
                ' wrapper that NewRow actually produces.
                Return GetType(K499RowView)
            End Get
        End Property

        ' Nested Types
#Region "K499Table"

        ''' <summary>
        ''' Holds K499 rows of twenty-four columns with PKEY as key. The document constructor also
        ''' builds four child tables and ties each to PKEY through its REFPKEY column. The protected
        ''' constructor used by Clone builds the columns only. The nested K499Row gives typed access
        ''' to the columns and to child rows, and creates missing child rows on demand.
        ''' </summary>
        Public Class K499Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Fields"

            ''' <summary>
            ''' These ReadOnly fields can be assigned only in a constructor of this class, so each
            ''' of the two constructors sets all twenty-four itself. A new column needs an
            ''' assignment in both constructors and an entry in AddColumns. Otherwise one
            ''' construction path leaves the field Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly PRIORITAETColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly BEZEICHNUNG01Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNG02Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNG03Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNG04Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNG05Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region "Public Constructors"

            ''' <summary>
            ''' Protected and used by Clone. It builds the columns only and creates no child tables
            ''' and no relations.
            ''' </summary>
            Protected Sub New()
                ' The same table name "K499" as in the document constructor, so a copy made
                ' through Clone is built under the same name as its source.
                MyBase.New("K499")
                ' PKEY is the only column marked IsPKey. InitRow writes the new key through
                ' PrimaryKeyColumn.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
                USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
                USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
                USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
                USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                PRIORITAETColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PRIORITAET", Nothing)
                BEZEICHNUNG01Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG01", Nothing)
                BEZEICHNUNG02Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG02", Nothing)
                BEZEICHNUNG03Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG03", Nothing)
                BEZEICHNUNG04Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG04", Nothing)
                BEZEICHNUNG05Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG05", Nothing)
                RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
                RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
                RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
                RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
                RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
                RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
                RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
                ' The RT_FIPASPR pairs are created as ID then BEZEICHNUNG for each number.
                ' AddColumns repeats this as the table's column order.
                RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

                ' AddColumns has to run after the field assignments above, since it adds those
                ' fields to Columns.
                AddColumns()

                ' InitClass runs after the columns are added.
                InitClass()

            End Sub

            ''' <summary>
            ''' The full structure is built here: columns, then the four child tables, then the four
            ''' relations. Views made from a document go through this constructor.
            ''' </summary>
            Public Sub New(document As K499Document)

                ' Unlike the protected constructor, this one passes the document to the base.
                ' CreateChildTables later hands Me to each child table, so all four child tables
                ' hang under this table.
                MyBase.New("K499", document)

                ' These twenty-four assignments repeat those of the protected constructor exactly,
                ' including IsPKey on PKEY only. The two lists must be kept in step.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
                USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
                USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
                USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
                USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                PRIORITAETColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PRIORITAET", Nothing)
                BEZEICHNUNG01Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG01", Nothing)
                BEZEICHNUNG02Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG02", Nothing)
                BEZEICHNUNG03Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG03", Nothing)
                BEZEICHNUNG04Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG04", Nothing)
                BEZEICHNUNG05Column = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG05", Nothing)
                RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
                RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
                RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
                RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
                RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
                RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
                RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
                RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

                ' The columns must already be in Columns before the relations below, because
                ' CreateRelation looks up "PKEY" through Columns.Column.
                AddColumns()

                ' Child tables have to exist before the relations, because Column("LDSLBER",
                ' "REFPKEY") and the like look them up by name.
                CreateChildTables()
                ' Each relation ties this table's PKEY to REFPKEY in the child table of that name.
                ' The child table names used here must be the same ones that
                ' GetSafeChildTableProperties and the view look up.
                CreateRelation("K499_LDSLBER", Columns.Column("PKEY"), Column("LDSLBER", "REFPKEY"), True)

                ' Relation names are K499_ followed by the child table name. All four relations
                ' pass True as the last argument and use this table's own PKEY column as the
                ' parent side.
                CreateRelation("K499_VG02BER", Columns.Column("PKEY"), Column("VG02BER", "REFPKEY"), True)

                ' The two user-data relations serve LastModifiedBy and Author. The view shows no
                ' columns from them.
                CreateRelation("K499_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)

                ' USERDATZUIDBER is related last. K499Row.Author and Author_DESC find their rows
                ' through the same REFPKEY equals PKEY link that this relation records.
                CreateRelation("K499_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs last, once columns, child tables and relations are in place.
                InitClass()

            End Sub


#End Region

            ''' <summary>
            ''' Uses the protected constructor, so this class adds no child tables or relations to
            ''' the copy. Any copying of those is up to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' New K499Table here resolves to the protected parameterless constructor, the only
                ' one that needs no document. InitClone receives that bare table.
                Return InitClone(New K499Table)

            End Function

#Region "Protected Methods"

            ''' <summary>
            ''' This add order is the table's column order. The view's CreateColumns uses its own
            ''' order and binds each view column to a column object, not to a position.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first, so it is the first column of the table. The remaining order
                ' pairs each date column with the user column of the same number, and each
                ' RT_FIPASPRID column with its BEZEICHNUNG.
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                ' In the table, BEZEICHNUNG and PRIORITAET come before the numbered BEZEICHNUNG
                ' columns. The view instead puts PRIORITAET after PKEY.
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(PRIORITAETColumn)
                Columns.Add(BEZEICHNUNG01Column)
                Columns.Add(BEZEICHNUNG02Column)
                Columns.Add(BEZEICHNUNG03Column)
                Columns.Add(BEZEICHNUNG04Column)
                Columns.Add(BEZEICHNUNG05Column)
                Columns.Add(RT_FIPASPRID1Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
                Columns.Add(RT_FIPASPRID2Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
                Columns.Add(RT_FIPASPRID3Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
                Columns.Add(RT_FIPASPRID4Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)

            End Sub

            ''' <summary>
            ''' Each child table is constructed with Me as its parent. The locals are not used
            ''' again, and later code reaches the tables by name. An override must still create
            ''' tables named LDSLBER, VG02BER, USERDATAENIDBER and USERDATZUIDBER, because the
            ''' constructor builds relations to those names right after this call.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
#Region "LDSLBER"

                ' Later code reaches this table as "LDSLBER" through GetSafeChildTableProperties
                ' and Tables.Value.
                Dim ldslberTable As New LDSLBERView.LDSLBERTable(Me)

#End Region
#Region "VG02BER"

                Dim vg02berTable As New VG02BERView.VG02BERTable(Me)

#End Region

                ' The user-data tables are the nested K499View types, each built with this table
                ' as parent.
                Dim userDatAenIdTable As New K499View.USERDATAENIDBERTable(Me)

                ' USERDATZUIDBER is created last. Right after this method returns, the constructor
                ' relates PKEY to REFPKEY in the four tables in this same order: LDSLBER, VG02BER,
                ' USERDATAENIDBER, USERDATZUIDBER.
                Dim userDatZuIdTable As New K499View.USERDATZUIDBERTable(Me)

            End Sub

#End Region

#Region "Public Overridable Methods"

            ''' <summary>
            ''' parentRelation and parentRow are ignored. The result is always an unfiltered
            ''' K499View over this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' This goes through the K499Table constructor of K499View, whose CreateColumns
                ' needs LDSLBER and VG02BER under this table. Calling it on a copy from Clone
                ' depends on InitClone having supplied those child tables.
                Return New K499View(Me)
            End Function


            ''' <summary>
            ''' New K499 rows take their key from initialPrimaryKeyValue, unlike the child tables,
            ''' which use RowIdentifier. Child rows created through the indexers copy PKEY as it is
            ''' at that moment into REFPKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key does not depend on the row. Every call writes the current
                ' initialPrimaryKeyValue, whereas the two user-data tables in this file use each
                ' row's own RowIdentifier.
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                ' The same row object comes back, so NewRow can return the result of InitRow
                ' directly.
                Return result
            End Function

            ''' <summary>
            ''' Rows come back keyed but not yet added to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The K499Row constructor links the row to Me, which its accessors later cast back
                ' to K499Table. InitRow then fills PKEY before the caller sees the row.
                Return InitRow(New K499Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K499Row)
                End Get
            End Property

            ''' <summary>
            ''' The K499 table is BaseTable. Its four linked tables report ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BaseTable
                End Get
            End Property

#End Region

            ' Nested Types
#Region "K499Row"

            ''' <summary>
            ''' Typed access to one K499 row. Every accessor casts _container to K499Table, so a row
            ''' held by a different table type throws InvalidCastException on first access.
            ''' </summary>
            Public Class K499Row
                Inherits ObroFen.Data.ModelRow

#Region "Public Constructors"

                ''' <summary>
                ''' table becomes the _container that all accessors below cast back to K499Table.
                ''' </summary>
                Public Sub New(table As K499Table)
                    ' The row keeps table as _container and declares no fields of its own. Every
                    ' property below reads and writes through that container.
                    MyBase.New(table)
                End Sub

#End Region

                ''' <summary>
                ''' Child lookups and new child rows use this value as REFPKEY, so it must be set
                ''' before children are added.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Each read casts _container afresh. The child indexers and the user-data
                        ' accessors call this getter, so they compare against the PKEY stored at
                        ' the moment of the call.
                        Return Me.Get(CType(_container, K499Table).PKEYColumn)
                    End Get
                    Set
                        ' Setting PKEY changes only this row, not the REFPKEY of existing child
                        ' rows. After a change, LDSLBER_Rows and VG02BER_Rows look for children
                        ' under the new value. The user-data accessors then add a fresh child row
                        ' for it on their next read.
                        Me.Set(CType(_container, K499Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The date properties return the column value through Me.Get with the typed date
                ''' column, which fixes the result type. The four date properties differ only in the
                ''' column they pass.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(CType(_container, K499Table).DATUMÄN1Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).USERÄN1Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(CType(_container, K499Table).DATUMÄN2Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).USERÄN2Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(CType(_container, K499Table).DATUMÄN3Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).USERÄN3Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(CType(_container, K499Table).DATUMZUColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(CType(_container, K499Table).USERZUColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(CType(_container, K499Table).BEZEICHNUNGColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PRIORITAET is the only Integer property of the row. Like the others, it stores
                ''' its value through Me.Set with the typed column.
                ''' </summary>
                Public Property PRIORITAET As Integer
                    Get
                        Return Me.Get(CType(_container, K499Table).PRIORITAETColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).PRIORITAETColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG01 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).BEZEICHNUNG01Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).BEZEICHNUNG01Column, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG02 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).BEZEICHNUNG02Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).BEZEICHNUNG02Column, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG03 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).BEZEICHNUNG03Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).BEZEICHNUNG03Column, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG04 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).BEZEICHNUNG04Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).BEZEICHNUNG04Column, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG05 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).BEZEICHNUNG05Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).BEZEICHNUNG05Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' The RT_FIPASPR properties follow table order, with ID before BEZEICHNUNG for
                ''' each number from 1 to 4.
                ''' </summary>
                Public Property RT_FIPASPRID1 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRID1Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRID1Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG1 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG1Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG1Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRID2 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRID2Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRID2Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG2 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG2Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG2Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRID3 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRID3Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRID3Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG3 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG3Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG3Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRID4 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRID4Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRID4Column, value)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG4 As String
                    Get
                        Return Me.Get(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG4Column)
                    End Get
                    Set
                        Me.Set(CType(_container, K499Table).RT_FIPASPRBEZEICHNUNG4Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the LDSLBER child row at position rowIndex among the rows whose REFPKEY
                ''' equals this row's PKEY. Without ensureRow a missing position gives Nothing and
                ''' adds nothing. With ensureRow the list is padded up to that position. Because
                ''' this is the Default property, row(i) and row(i, True) call it without naming it.
                ''' </summary>
                Default Public ReadOnly Property LDSLBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LDSLBERView.LDSLBERTable.LDSLBERRow
                    Get
                        ' result is assigned on every path below: from the collection, from the
                        ' last padding row, or as Nothing.
                        Dim result As LDSLBERView.LDSLBERTable.LDSLBERRow

                        ' GetSafeChildTableProperties finds the child table by name, and the
                        ' result is converted to the typed LDSLBER table local. The name must
                        ' match the one the table was created under in CreateChildTables.
                        Dim childTable As LDSLBERView.LDSLBERTable = GetSafeChildTableProperties("LDSLBER")

                        ' Children are found by matching their REFPKEY to this row's current PKEY.
                        ' Children made under an earlier PKEY value are therefore not in this
                        ' list.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)


                        ' rows(rowIndex) picks by position in the index collection. The IDX column
                        ' is not consulted here.
                        If rows.Count > rowIndex Then
                            ' A negative rowIndex always lands here, because Count is never below
                            ' zero, so it is never padded. What rows(rowIndex) does with it is up
                            ' to ModelRowCollection. Example: with Count 2 and rowIndex 1, this
                            ' returns the second row in index order.
                            result = rows(rowIndex)
                        ElseIf ensureRow Then

                            ' Each pass adds one row, and the condition re-reads rows.Count, so
                            ' the loop relies on rows picking up the row just added. Do...Loop
                            ' While always runs once, which fits because this branch is reached
                            ' only when rows.Count <= rowIndex. Example: with 1 existing child and
                            ' rowIndex 3, rows with IDX 1, 2 and 3 are added, and the last one,
                            ' IDX 3, is returned. With rowIndex equal to rows.Count, exactly one
                            ' row is added.
                            Do
                                ' Rows created only to fill a gap get PKEY, REFPKEY and IDX and
                                ' nothing else. Their value columns stay as NewRow leaves them.
                                result = childTable.NewRow()
                                ' The "N" format gives 32 hex digits with no hyphens, so every
                                ' child row gets its own key. It overwrites any key NewRow put
                                ' there.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Every padding row in one call gets the same REFPKEY, read from
                                ' this row's PKEY on each pass. That value is what makes the new
                                ' row appear in rows.
                                result.REFPKEY = PKEY
                                ' IDX is read before AddRow, so it is zero-based and equals the
                                ' row's position at the moment it is added.
                                result.IDX = rows.Count
                                childTable.AddRow(result)

                            Loop While rows.Count <= rowIndex


                        Else
                            ' Without ensureRow a read past the end never changes the child table.
                            result = Nothing
                        End If
                        ' After padding, result is the row whose IDX equals rowIndex, because the
                        ' loop stops right after adding it. Example: with 2 children and rowIndex
                        ' 2, one row with IDX 2 is added and returned.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the same REFPKEY lookup as LDSLBER_Row. Reading it never adds rows.
                ''' </summary>
                Public ReadOnly Property LDSLBER_Rows As IEnumerable(Of LDSLBERView.LDSLBERTable.LDSLBERRow)
                    Get
                        ' The lookup is the same as in LDSLBER_Row. LDSLBER_Rows therefore lists
                        ' rows in the positions that LDSLBER_Row(i) returns for i counting up from
                        ' zero.
                        Dim childTable As LDSLBERView.LDSLBERTable = GetSafeChildTableProperties("LDSLBER")

                        ' AsEnumerable(Of LDSLBERRow) gives the caller typed rows over the same
                        ' collection that LDSLBER_Row counts before it pads.
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LDSLBERView.LDSLBERTable.LDSLBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns Nothing for a missing position and adds no rows. The setter
                ''' passes ensureRow, so writing index 2 into an empty list creates three rows, and
                ''' the first two carry only keys and IDX.
                ''' </summary>
                Public Property LDSLEl(index As Integer) As String
                    Get
                        ' Calls the Default property without ensureRow, so ensureRow takes its
                        ' default of False and a missing position yields Nothing.
                        Dim row = LDSLBER_Row(index)
                        ' Example: with two LDSLBER children, LDSLEl(5) returns Nothing and the
                        ' table still holds two rows. LDSLEl(1) returns VALUEDB of the second
                        ' child.
                        Return If(row Is Nothing, Nothing, row.VALUEDB)

                    End Get
                    Set
                        ' Only VALUEDB is written. VALUE keeps whatever it had, unlike Author and
                        ' LastModifiedBy, which write both.
                        LDSLBER_Row(index, True).VALUEDB = Value
                    End Set
                End Property

                ''' <summary>
                ''' Same rules as LDSLBER_Row, for VG02BER children. A class can have only one
                ''' Default property, so this one has to be called by name.
                ''' </summary>
                Public ReadOnly Property VG02BER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VG02BERView.VG02BERTable.VG02BERRow
                    Get
                        ' This getter mirrors LDSLBER_Row line by line. Only the table name and
                        ' the row types differ, so a change to one usually belongs in the other
                        ' too.
                        Dim result As VG02BERView.VG02BERTable.VG02BERRow

                        ' Looked up under the name VG02BER, which must match the table that
                        ' CreateChildTables builds.
                        Dim childTable As VG02BERView.VG02BERTable = GetSafeChildTableProperties("VG02BER")

                        ' Only the value of PKEY is used for the lookup. Two K499 rows that hold
                        ' the same PKEY therefore see the same VG02BER children.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)


                        ' Picks by position in the collection, not by IDX.
                        If rows.Count > rowIndex Then
                            ' As in LDSLBER_Row, a negative rowIndex always takes this branch and
                            ' is never padded.
                            result = rows(rowIndex)
                        ElseIf ensureRow Then

                            ' Pads with new rows until rowIndex exists. Example: with 0 children
                            ' and rowIndex 1, rows with IDX 0 and 1 are added and IDX 1 is
                            ' returned.
                            Do
                                result = childTable.NewRow()
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX counts from zero. The first VG02BER child of a row gets 0,
                                ' the next 1, and so on.
                                result.IDX = rows.Count
                                childTable.AddRow(result)

                            Loop While rows.Count <= rowIndex


                        Else
                            ' Example: with no VG02BER children, VG02BER_Row(0) returns Nothing
                            ' and adds nothing.
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property


                ''' <summary>
                ''' Reading this never creates VG02BER rows.
                ''' </summary>
                Public ReadOnly Property VG02BER_Rows As IEnumerable(Of VG02BERView.VG02BERTable.VG02BERRow)
                    Get
                        ' Same lookup as VG02BER_Row. Enumerating it adds no rows, so a caller
                        ' that needs position i to exist calls VG02BER_Row(i, True) or sets
                        ' VG02El(i).
                        Dim childTable As VG02BERView.VG02BERTable = GetSafeChildTableProperties("VG02BER")

                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VG02BERView.VG02BERTable.VG02BERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Same contract as LDSLEl. A read past the end gives Nothing, and a write pads the
                ''' VG02BER list up to index.
                ''' </summary>
                Public Property VG02El(index As Integer) As String
                    Get
                        ' ensureRow is left False, so a read past the end changes nothing.
                        Dim row = VG02BER_Row(index)
                        ' Example: with VG02BER children at positions 0 and 1, VG02El(1) returns
                        ' VALUEDB of the second child, and VG02El(2) returns Nothing.
                        Return If(row Is Nothing, Nothing, row.VALUEDB)

                    End Get
                    Set
                        ' Writes VALUEDB only. VALUE is left as it was.
                        VG02BER_Row(index, True).VALUEDB = Value
                    End Set
                End Property

                ''' <summary>
                ''' Reading this adds a USERDATAENIDBER row when none exists for this PKEY. Even the
                ''' getters LastModifiedBy and LastModifiedBy_DESC can therefore add a row to the
                ''' child table.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As K499View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get

                        ' result is assigned on both paths, either as a newly added row or as the
                        ' first match.
                        Dim result As K499View.USERDATAENIDBERTable.USERDATAENIDBERRow

                        ' The name USERDATAENIDBER must match the table that CreateChildTables
                        ' builds. The result is converted to the nested
                        ' K499View.USERDATAENIDBERTable type.
                        Dim t As K499View.USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")

                        ' Only the value of PKEY is used. Every K499 row with the same PKEY value
                        ' shares the user-data row found or created here.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' At most one row is added per call. When several rows match, only the
                        ' first is ever used.
                        If rows.Count = 0 Then

                            ' NewRow is written without parentheses, which in Visual Basic still
                            ' calls the method. The row it returns is not yet in the table.
                            result = t.NewRow
                            ' A fresh 32-digit hex key without hyphens, replacing the key InitRow
                            ' set from RowIdentifier.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is what the index matches on later reads. Once the row is
                            ' added, later calls find it and add nothing.
                            result.REFPKEY = PKEY
                            ' IDX is not set on this row. Only the REFPKEY match is used to find
                            ' it again.
                            t.AddRow(result)

                        Else
                            ' Example: if two rows have this PKEY as REFPKEY, LastModifiedBy
                            ' always reads and writes the first one in index order, and the second
                            ' stays untouched.
                            result = rows(0)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the stored value, VALUEDB. The display text lives in VALUE
                ''' and is read through LastModifiedBy_DESC.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get

                        ' Every read goes through USERDATAENIDBER_Row. For a K499 row with no
                        ' user-data child, the first read adds one and returns its VALUEDB as a
                        ' new row holds it.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' With evaluates USERDATAENIDBER_Row once, so the comparison and both
                        ' writes go to the same row.
                        With USERDATAENIDBER_Row
                            ' Writes happen only when CommonFunctions.Compare.String reports a
                            ' difference. Assigning the current value therefore leaves both
                            ' columns untouched, including a VALUE that differs from VALUEDB.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                ' Example: stored VALUEDB "a" and an assignment of "b" set both
                                ' VALUEDB and VALUE to "b". Assigning "a" again, which
                                ' Compare.String reports as equal, writes neither column.
                                .VALUEDB = Value
                                ' VALUE gets the same text as VALUEDB. After an assignment,
                                ' LastModifiedBy_DESC returns the raw value until something else
                                ' sets VALUE.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads through USERDATAENIDBER_Row, so it may add the child row just like the
                ''' getter above.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Returns VALUE. In this file only the LastModifiedBy setter writes VALUE
                        ' of this row.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create rule as USERDATAENIDBER_Row, for USERDATZUIDBER. A read adds
                ''' one row when none matches PKEY, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As K499View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get

                        Dim result As K499View.USERDATZUIDBERTable.USERDATZUIDBERRow

                        ' Looked up under the name USERDATZUIDBER, the last of the four child
                        ' tables that CreateChildTables creates.
                        Dim t As K499View.USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")

                        ' The match uses the current PKEY. After PKEY changes, a read creates a
                        ' new USERDATZUIDBER row under the new key, and the old row stays in the
                        ' table.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' At most one row is created here. IDX stays unset.
                        If rows.Count = 0 Then

                            ' The row comes from the table's own NewRow and already carries the
                            ' RowIdentifier key that the next line replaces.
                            result = t.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' After AddRow the row is found by REFPKEY, so the next read of Author
                            ' or Author_DESC returns this same row.
                            t.AddRow(result)

                        Else
                            ' Only rows(0) is used. Any further matches are neither read nor
                            ' written here.
                            result = rows(0)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the USERDATZUIDBER row. The display text is in
                ''' Author_DESC.
                ''' </summary>
                Public Property Author As String
                    Get

                        ' The getter can add a row, so code that only reads Author may still
                        ' change the USERDATZUIDBER table.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' The row is fetched once for the comparison and both writes.
                        With USERDATZUIDBER_Row
                            ' An assignment that compares equal to the stored VALUEDB changes
                            ' nothing, not even VALUE.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                                ' VALUEDB is written first and VALUE then from the same Value.
                                ' Both columns are equal after any write that passes the
                                ' comparison.
                                .VALUEDB = Value
                                ' VALUE is set to the same text, so Author_DESC shows the raw
                                ' value after an assignment.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' May add the child row on read, like Author.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Returns the VALUE column of the USERDATZUIDBER row. In this file only
                        ' the Author setter writes that column.
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

#End Region


        End Class
#End Region

        ''' <summary>
        ''' Child table that links one record to a K499 row by REFPKEY. K499Row uses only its first
        ''' matching row, and only VALUEDB and VALUE.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Fields"

            ''' <summary>
            ''' Thirteen columns: the keys PKEY and REFPKEY, IDX, five ID columns and five VALUE
            ''' columns. K499Row touches only PKEY, REFPKEY, VALUE and VALUEDB. IDX keeps whatever a
            ''' new row starts with.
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

#End Region

#Region "Public Constructors"

            ''' <summary>
            ''' Used by Clone. It creates no link to a parent table.
            ''' </summary>
            Protected Sub New()
                ' The base receives the name USERDATAENIDBER. K499Row and the K499Table relation
                ' use this name to find the table.
                MyBase.New("USERDATAENIDBER")
                ' Only PKEY is flagged IsPKey. REFPKEY, the link to K499, is a plain column found
                ' through the index that K499Row requests by REFPKEYColumn.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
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
            ''' parentTable makes this a child of the K499 table. K499Table's constructor then
            ''' relates its PKEY to REFPKEY here.
            ''' </summary>
            Public Sub New(parentTable As K499Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                ' The same thirteen assignments as in the protected constructor, in the same
                ' order. A change must be made in both constructors and in AddColumns.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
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


#End Region

            ''' <summary>
            ''' New USERDATAENIDBERTable resolves to the protected constructor, so the copy starts
            ''' with its columns but no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)

            End Function

#Region "Protected Methods"

            ''' <summary>
            ''' The table's column order: the two keys, IDX, then the ID group and the VALUE group.
            ''' Each group ends with its DB column.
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

#End Region

#Region "Public Overridable Methods"

            ''' <summary>
            ''' The key comes from RowIdentifier. K499Row's accessors then overwrite PKEY with a new
            ''' GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows come back with a key but no REFPKEY. The caller sets REFPKEY and adds the row.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row is linked to Me, which its accessors cast back to
                ' USERDATAENIDBERTable.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' ChildTable, in contrast to K499Table, which is BaseTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region

            ' Nested Types
#Region "USERDATAENIDBERRow"

            ''' <summary>
            ''' Row accessors cast _container to USERDATAENIDBERTable, so the row must belong to
            ''' that table type.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Public Constructors"

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

                ''' <summary>
                ''' PKEY and REFPKEY are separate columns. PKEY names this child row, and REFPKEY
                ''' holds the PKEY of the K499 row it belongs to.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is an Integer column. K499Row never sets it for user-data rows, so it keeps
                ''' whatever a new row starts with.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE holds the text that K499Row.LastModifiedBy_DESC returns. The
                ''' LastModifiedBy setter copies the new value into it on each change.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value that LastModifiedBy returns and compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Same layout and rules as USERDATAENIDBERTable. K499Row.Author and Author_DESC read it.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Fields"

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

#End Region

#Region "Public Constructors"

            ''' <summary>
            ''' Used by Clone. It builds no link to a parent.
            ''' </summary>
            Protected Sub New()
                ' The base receives the name USERDATZUIDBER. CreateRelation and
                ' K499Row.USERDATZUIDBER_Row use this name to find the table.
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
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
            ''' Called from K499Table.CreateChildTables with that table as parent. The K499Table
            ''' constructor then relates its PKEY to REFPKEY here.
            ''' </summary>
            Public Sub New(parentTable As K499Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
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


#End Region

            ''' <summary>
            ''' Uses the protected constructor, so the copy has columns only and no parent table.
            ''' Any further copying is up to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)

            End Function

#Region "Protected Methods"

            ''' <summary>
            ''' Same column order as USERDATAENIDBERTable: PKEY, REFPKEY, IDX, the ID group, then
            ''' the VALUE group.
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

#End Region

#Region "Public Overridable Methods"

            ''' <summary>
            ''' Key from RowIdentifier, which K499Row overwrites with a GUID string when it creates
            ''' the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow returns a keyed row that is not yet in the table. K499Row sets PKEY and
            ''' REFPKEY and then calls AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Matches the class that NewRow creates.
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' USERDATZUIDBER reports ChildTable, like USERDATAENIDBER.
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region

            ' Nested Types
#Region "USERDATZUIDBERRow"

            ''' <summary>
            ''' Accessors cast _container to USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Public Constructors"

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning K499 row. It is the only column K499Row
                ''' matches on for this table.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' K499Row never sets IDX for this table.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what Author_DESC returns. The Author setter writes it together with
                ''' VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what Author returns, and what the Author setter compares with before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

        Partial Public Class K499RowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' K499RowView holds typed properties over the view columns, reached by casting
            ''' _container to K499View, so the row must belong to a K499View. DisplayName drops the
            ''' table prefix for the K499 columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K499_BEZEICHNUNG As String
                Get
                    ' The cast reaches the Protected field _K499_BEZEICHNUNGColumn directly, which
                    ' is allowed because K499RowView is nested inside K499View. A row view held by
                    ' any other container throws InvalidCastException here.
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    ' Set(Of String) receives the view column, not the K499Table column. The view
                    ' column in turn wraps that table column.
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayNameAttribute changes only the label shown by code that reads the attribute,
            ''' such as a property grid. Code still uses the property name K499_BEZEICHNUNG01.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG01")>
            Public Property K499_BEZEICHNUNG01 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG01Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG01Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG02")>
            Public Property K499_BEZEICHNUNG02 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG02Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG02Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG03")>
            Public Property K499_BEZEICHNUNG03 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG03Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG03Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG04")>
            Public Property K499_BEZEICHNUNG04 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG04Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG04Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG05")>
            Public Property K499_BEZEICHNUNG05 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG05Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_BEZEICHNUNG05Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The date properties use Get(Of Date) and Set(Of Date), matching the ModelColumn(Of
            ''' Date, Date) field they pass.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property K499_DATUMÄN1 As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, K499View)._K499_DATUMÄN1Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(Me._container, K499View)._K499_DATUMÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property K499_DATUMÄN2 As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, K499View)._K499_DATUMÄN2Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(Me._container, K499View)._K499_DATUMÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property K499_DATUMÄN3 As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, K499View)._K499_DATUMÄN3Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(Me._container, K499View)._K499_DATUMÄN3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property K499_DATUMZU As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, K499View)._K499_DATUMZUColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(Me._container, K499View)._K499_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The key can be written through the row view like any other column. The K499Row child
            ''' accessors match REFPKEY against whatever PKEY then holds.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property K499_PKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get(Of Integer) and Set(Of Integer) match the Integer view column for PRIORITAET.
            ''' </summary>
            <System.ComponentModel.DisplayName("PRIORITAET")>
            Public Property K499_PRIORITAET As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, K499View)._K499_PRIORITAETColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, K499View)._K499_PRIORITAETColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The properties follow the view's name order, so the four RT_FIPASPRBEZEICHNUNG
            ''' properties come before the four RT_FIPASPRID ones.
            ''' </summary>
            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
            Public Property K499_RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
            Public Property K499_RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
            Public Property K499_RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
            Public Property K499_RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRID1")>
            Public Property K499_RT_FIPASPRID1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRID2")>
            Public Property K499_RT_FIPASPRID2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRID3")>
            Public Property K499_RT_FIPASPRID3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RT_FIPASPRID4")>
            Public Property K499_RT_FIPASPRID4 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_RT_FIPASPRID4Column, value)
                End Set
            End Property

            ''' <summary>
            ''' USERÄN1 to USERZU keep their table names as display names, like every other K499
            ''' column here.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property K499_USERÄN1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_USERÄN1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_USERÄN1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property K499_USERÄN2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_USERÄN2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_USERÄN2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property K499_USERÄN3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_USERÄN3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' K499_USERZU is the last K499 property. The LDSLBER and VG02BER properties that
            ''' follow use different display rules.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERZU")>
            Public Property K499_USERZU As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._K499_USERZUColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._K499_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUE column is shown as LDSLBER_DESC, and VALUEDB takes the plain name. This is
            ''' the same stored-value and description pairing as LastModifiedBy and
            ''' LastModifiedBy_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("LDSLBER_DESC")>
            Public Property LDSLBER_VALUE As String
                Get
                    ' Reads the LDSLBER VALUE view column. K499Row.LDSLEl writes VALUEDB only, so
                    ' text written there reaches this column only if other code also sets VALUE.
                    Return Me.Get(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The stored value appears under the bare list name LDSLBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("LDSLBER")>
            Public Property LDSLBER_VALUEDB As String
                Get
                    ' Get(Of String) over the VALUEDB view column. K499Row.LDSLEl works on this
                    ' same table column on individual child rows.
                    Return Me.Get(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE keep the prefixed view name as their
            ''' display name, unlike the K499 columns, which drop the prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("LDSLBER_VALUEFIC")>
            Public Property LDSLBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LDSLBER_VALUEINFOCONDPARAM")>
            Public Property LDSLBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LDSLBER_VALUEQMODE")>
            Public Property LDSLBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._LDSLBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE shows as VG02BER_DESC, the description beside the stored value.
            ''' </summary>
            <System.ComponentModel.DisplayName("VG02BER_DESC")>
            Public Property VG02BER_VALUE As String
                Get
                    ' The counterpart of LDSLBER_VALUE for VG02BER. VG02El writes VALUEDB only and
                    ' leaves this column as it is.
                    Return Me.Get(Of String)(CType(Me._container, K499View)._VG02BER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._VG02BER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB shows under the bare name VG02BER.
            ''' </summary>
            <System.ComponentModel.DisplayName("VG02BER")>
            Public Property VG02BER_VALUEDB As String
                Get
                    ' Reads the VG02BER VALUEDB view column, the table column that K499Row.VG02El
                    ' uses.
                    Return Me.Get(Of String)(CType(Me._container, K499View)._VG02BER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._VG02BER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under its prefixed name, like every VG02BER column except VALUE and VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("VG02BER_VALUEFIC")>
            Public Property VG02BER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._VG02BER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._VG02BER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VG02BER_VALUEINFOCONDPARAM")>
            Public Property VG02BER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, K499View)._VG02BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._VG02BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VG02BER_VALUEQMODE")>
            Public Property VG02BER_VALUEQMODE As String
                Get
                    ' This is the last property. Each of the thirty-four view columns now has a
                    ' typed accessor in this class.
                    Return Me.Get(Of String)(CType(Me._container, K499View)._VG02BER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, K499View)._VG02BER_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace
