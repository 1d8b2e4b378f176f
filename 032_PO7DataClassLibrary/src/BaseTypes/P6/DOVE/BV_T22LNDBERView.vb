' Builds a flattened view in which each row pulls five string values from each of three child
' tables, giving fifteen view columns. BV_T22LNDBERTable, when built under a DOVE parent table,
' creates the three child tables and links its PKEY to each child's REFPKEY. Its rows reach their
' children through properties that look the child up by REFPKEY and add one on first access.
' BV_T22LNDBERView finds the child tables by name when it builds its columns, and it wraps each
' inner table row in a BV_T22LNDBERRowView whose properties read and write through those columns.
' CreateView on the table chooses the view constructor that matches the runtime type of the parent
' row. Every table seeds a new row's primary key from its row identifier, but child rows created
' by the lookup properties get a fresh GUID key instead.
Namespace BaseTypes.P6.DOVE
    Partial Public Class BV_T22LNDBERView
        Inherits Global.ObroFen.Data.Specialized.ModelView

#Region " Column definitions "

        ''' <summary>
        ''' Fifteen view columns, five per child table, with the suffixes VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB in that order. The shown code assigns them
        ''' only in CreateColumns, so they hold Nothing until that override has run. They are
        ''' exposed through the read-only properties of the same name without the underscore.
        ''' </summary>
        Protected _T22LNDBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22LNDBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22LNDBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22LNDBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22LNDBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The T22COLORBER group uses the same five suffixes and is bound in CreateColumns to the
        ''' T22COLORBERTable columns with matching names.
        ''' </summary>
        Protected _T22COLORBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22COLORBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22COLORBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22COLORBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22COLORBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The T22BEMBER group is bound to the T22BEMBERTable columns and is the last group added
        ''' to the view's columns.
        ''' </summary>
        Protected _T22BEMBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22BEMBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22BEMBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22BEMBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _T22BEMBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Builds the view directly over a backing table, with no parent row or relation.
        ''' CreateView uses this constructor when it gets no parent row. All five constructors pass
        ''' the same view name to the base, so they differ only in what the view is anchored to.
        ''' </summary>
        Public Sub New(ByVal mt As BV_T22LNDBERView.BV_T22LNDBERTable)
            MyBase.New("DOVE_BV_T22LNDBER", mt)
        End Sub

        ''' <summary>
        ''' Anchors the view below a DOVE row view through the given relation. The four parent-row
        ''' overloads differ only in the parameter type, so the static type of the argument picks
        ''' one at compile time, and CreateView makes the same choice by runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("DOVE_BV_T22LNDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but takes the plain DOVE table row instead of the row
        ''' view that wraps it.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("DOVE_BV_T22LNDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a parent of this view's own row view type, so a view of this kind can be opened
        ''' below one of its own rows through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_T22LNDBERView.BV_T22LNDBERRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("DOVE_BV_T22LNDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the previous overload for the inner BV_T22LNDBERRow rather than the row
        ''' view around it.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New("DOVE_BV_T22LNDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the fifteen view columns. Each one is bound to the column with the same suffix
        ''' in one of the three child tables, then added to the base collection. They are added in a
        ''' fixed order: the T22LNDBER group, then T22COLORBER, then T22BEMBER. The fields and the
        ''' public accessors below get their values only from this method.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys used here are the same strings the child table constructors pass to their
            ' base. CType throws InvalidCastException if an entry has another table type. If an
            ' entry is Nothing, the first VALUEColumn access below fails with a
            ' NullReferenceException.
            Dim t_T22LNDBER As BV_T22LNDBERView.T22LNDBERTable = CType(_tables.Value("T22LNDBER"), BV_T22LNDBERView.T22LNDBERTable)
            Dim t_T22COLORBER As BV_T22LNDBERView.T22COLORBERTable = CType(_tables.Value("T22COLORBER"), BV_T22LNDBERView.T22COLORBERTable)
            Dim t_T22BEMBER As BV_T22LNDBERView.T22BEMBERTable = CType(_tables.Value("T22BEMBER"), BV_T22LNDBERView.T22BEMBERTable)
            ' Each view column gets a name made from the child table name and the source column
            ' name, plus the child table column it reads from. Two Nothing arguments and an empty
            ' filter array are passed, so no column filters are supplied.
            Me._T22LNDBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22LNDBER_VALUE", t_T22LNDBER.VALUEColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            ' Each column is added right after its field is set, so the field and the collection
            ' entry are the same object. A column that was assigned but never added would be
            ' reachable through its property but missing from MyBase.Columns.
            MyBase.Columns.Add(Me._T22LNDBER_VALUEColumn)
            Me._T22LNDBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22LNDBER_VALUEFIC", t_T22LNDBER.VALUEFICColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22LNDBER_VALUEFICColumn)
            Me._T22LNDBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22LNDBER_VALUEQMODE", t_T22LNDBER.VALUEQMODEColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22LNDBER_VALUEQMODEColumn)
            Me._T22LNDBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22LNDBER_VALUEINFOCONDPARAM", t_T22LNDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22LNDBER_VALUEINFOCONDPARAMColumn)
            Me._T22LNDBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22LNDBER_VALUEDB", t_T22LNDBER.VALUEDBColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22LNDBER_VALUEDBColumn)
            ' The second group starts here: the same five suffixes, now bound to the
            ' T22COLORBERTable columns fetched above.
            Me._T22COLORBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22COLORBER_VALUE", t_T22COLORBER.VALUEColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22COLORBER_VALUEColumn)
            Me._T22COLORBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22COLORBER_VALUEFIC", t_T22COLORBER.VALUEFICColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22COLORBER_VALUEFICColumn)
            Me._T22COLORBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22COLORBER_VALUEQMODE", t_T22COLORBER.VALUEQMODEColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22COLORBER_VALUEQMODEColumn)
            Me._T22COLORBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22COLORBER_VALUEINFOCONDPARAM", t_T22COLORBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22COLORBER_VALUEINFOCONDPARAMColumn)
            Me._T22COLORBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22COLORBER_VALUEDB", t_T22COLORBER.VALUEDBColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22COLORBER_VALUEDBColumn)
            ' The third group, bound to the T22BEMBERTable columns. Its five columns finish the
            ' fifteen.
            Me._T22BEMBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22BEMBER_VALUE", t_T22BEMBER.VALUEColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22BEMBER_VALUEColumn)
            Me._T22BEMBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22BEMBER_VALUEFIC", t_T22BEMBER.VALUEFICColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22BEMBER_VALUEFICColumn)
            Me._T22BEMBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22BEMBER_VALUEQMODE", t_T22BEMBER.VALUEQMODEColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22BEMBER_VALUEQMODEColumn)
            Me._T22BEMBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22BEMBER_VALUEINFOCONDPARAM", t_T22BEMBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22BEMBER_VALUEINFOCONDPARAMColumn)
            Me._T22BEMBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("T22BEMBER_VALUEDB", t_T22BEMBER.VALUEDBColumn, Nothing, Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
            MyBase.Columns.Add(Me._T22BEMBER_VALUEDBColumn)
        End Sub

#End Region

#Region " Public properties "

        ''' <summary>
        ''' Read-only accessors for the view columns. Each returns Nothing until CreateColumns has
        ''' set its field. The row view properties reach their columns through these accessors
        ''' rather than through the fields.
        ''' </summary>
        Public ReadOnly Property T22LNDBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22LNDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property T22LNDBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22LNDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property T22LNDBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22LNDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property T22LNDBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22LNDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUEDB column of the T22LNDBER group. The row view displays the matching property under
        ''' the bare name T22LNDBER.
        ''' </summary>
        Public ReadOnly Property T22LNDBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22LNDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The T22COLORBER accessors follow the same pattern and return the fields set in the
        ''' second block of CreateColumns.
        ''' </summary>
        Public ReadOnly Property T22COLORBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22COLORBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property T22COLORBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22COLORBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property T22COLORBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22COLORBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property T22COLORBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22COLORBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUEDB column of the T22COLORBER group, displayed on the row view as T22COLORBER.
        ''' </summary>
        Public ReadOnly Property T22COLORBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22COLORBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The T22BEMBER accessors follow the same pattern and return the fields set in the last
        ''' block of CreateColumns.
        ''' </summary>
        Public ReadOnly Property T22BEMBER_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22BEMBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property T22BEMBER_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22BEMBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property T22BEMBER_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22BEMBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property T22BEMBER_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22BEMBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUEDB column of the T22BEMBER group, displayed on the row view as T22BEMBER.
        ''' </summary>
        Public ReadOnly Property T22BEMBER_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._T22BEMBER_VALUEDBColumn
            End Get
        End Property

#End Region

#Region " NewRow factory methods "

        ''' <summary>
        ''' Wraps an inner table row in this view's row view and passes both this view and the cast
        ''' row to it. CType throws InvalidCastException if innerRow is some other row type; a
        ''' Nothing innerRow is passed on as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New BV_T22LNDBERView.BV_T22LNDBERRowView(Me, CType(innerRow, BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow))
        End Function

        ''' <summary>
        ''' Reports the type that NewRow builds. If the row view class is renamed or replaced, this
        ''' property and NewRow must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_T22LNDBERView.BV_T22LNDBERRowView)
            End Get
        End Property

#End Region

#Region "Table and View Class"

        ''' <summary>
        ''' Backing table of the view. Each row holds PKEY, REFPKEY and IDX. When the table is built
        ''' under a DOVE table, it also owns the three child tables and the relations that tie them
        ''' to its rows.
        ''' </summary>
        Public Class BV_T22LNDBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Column definitions "

            ''' <summary>
            ''' Key of each row. InitRow fills it from the row identifier, and the child tables
            ''' store this value in their REFPKEY to point back at the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Reference column. The relations created in this class start from PKEY, not from this
            ''' column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Integer column; 0 is passed where the string columns get Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)

#End Region

#Region " Constructors "

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds the three columns, but unlike the
            ''' public constructor it creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_T22LNDBER")
                ' The With block sets IsPKey on the PKEY column before AddColumns puts it in the
                ' collection.
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table sits under a DOVE table. It runs in this order: base
            ''' setup with the parent, columns, child tables, relations, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("BV_T22LNDBER", parentTable)
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                ' The columns must be in the collection before the relations below, because they
                ' look up PKEY by name through Me.Columns.Column.
                Me.AddColumns()
                ' The child tables must exist before CreateRelation runs, because Me.Column finds
                ' each child's REFPKEY column by table name.
                Me.CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY, and True is passed
                ' for all three. T22LNDBER_Row and its siblings use the same key pair when they
                ' look up a row's children through the REFPKEY index.
                Me.CreateRelation("BV_T22LNDBER_T22LNDBER", Me.Columns.Column("PKEY"), Me.Column("T22LNDBER", "REFPKEY"), True)
                Me.CreateRelation("BV_T22LNDBER_T22COLORBER", Me.Columns.Column("PKEY"), Me.Column("T22COLORBER", "REFPKEY"), True)
                Me.CreateRelation("BV_T22LNDBER_T22BEMBER", Me.Columns.Column("PKEY"), Me.Column("T22BEMBER", "REFPKEY"), True)
                ' InitClass is called last, after the columns, the child tables and the relations
                ' are all in place.
                Me.InitClass()
            End Sub

#End Region

#Region " Public methods "

            ''' <summary>
            ''' The target instance comes from the protected constructor, so it starts without child
            ''' tables or relations. What else reaches the copy is up to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_T22LNDBERView.BV_T22LNDBERTable())
            End Function

#End Region

#Region " Protected methods "

            ''' <summary>
            ''' Adds the three columns in the order PKEY, REFPKEY, IDX. Both constructors call this
            ''' before anything looks up a column by name.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a subclass can change which child tables are made. The local
            ''' variables are never read again. Each child constructor receives this table as its
            ''' parent, and the children are later found by name through Me.Column and
            ''' GetSafeChildTableProperties.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim c_T22LNDBER As New BV_T22LNDBERView.T22LNDBERTable(Me)
                Dim c_T22COLORBER As New BV_T22LNDBERView.T22COLORBERTable(Me)
                Dim c_T22BEMBER As New BV_T22LNDBERView.T22BEMBERTable(Me)
            End Sub

#Region " NewRowView factory methods "

            ''' <summary>
            ''' Picks the view constructor by the runtime type of parentRow. The checks run in the
            ''' order written and the first match wins. With no parent row, the view is built
            ''' directly over this table and parentRelation is ignored.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_T22LNDBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BV_T22LNDBERView(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BV_T22LNDBERView(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_T22LNDBERView.BV_T22LNDBERRowView Then
                    Return New BV_T22LNDBERView(CType(parentRow, BV_T22LNDBERView.BV_T22LNDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow Then
                    Return New BV_T22LNDBERView(CType(parentRow, BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow), parentRelation)
                Else
                    ' Reached for a parent row of any type other than the four listed, so other
                    ' parents get whatever view the base class makes.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds a fresh row's primary key with its RowIdentifier, so every row from NewRow
            ''' already has a key before any caller touches it. For example, a row whose identifier
            ''' is R starts with PKEY R.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a BV_T22LNDBERRow bound to this table and passes it through InitRow. NewRow
            ''' itself calls no AddRow; the lookup properties below call AddRow themselves after
            ''' setting the keys.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return Me.InitRow(New BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow(Me))
            End Function

#End Region

#End Region

#Region " Public properties "

            ''' <summary>
            ''' The type NewRow creates. Keep the two in step if either changes.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports TableView, while each of the three child tables reports TableViewChild.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.TableView
                End Get
            End Property

#End Region

#Region " Table row class "

            ''' <summary>
            ''' Typed row of the backing table. Its column properties cast the container to
            ''' BV_T22LNDBERTable, so they throw InvalidCastException if the row belongs to a table
            ''' of another type. For each child table, the row uses the first child row whose
            ''' REFPKEY equals its PKEY, and it creates one when none is found.
            ''' </summary>
            Public Class BV_T22LNDBERRow
                Inherits Global.ObroFen.Data.ModelRow

#Region " Constructors "

                Public Sub New(ByVal table As BV_T22LNDBERView.BV_T22LNDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region " Public properties "

                ''' <summary>
                ''' Child rows store this value in their REFPKEY. If PKEY changes after children
                ''' exist, the lookups below no longer find those children and add new ones on the
                ''' next read.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.BV_T22LNDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.BV_T22LNDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to REFPKEY. The child lookups in this class match on PKEY, not on
                ''' this value.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.BV_T22LNDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.BV_T22LNDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to IDX, which InitRow does not touch.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, BV_T22LNDBERView.BV_T22LNDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, BV_T22LNDBERView.BV_T22LNDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Gets the <see cref="BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow"/> child row object related to this row.
                ''' If the child row doesn't exist yet a new one is inserted automatically in the <see cref="BV_T22LNDBERView.T22LNDBERTable"/>.
                ''' </summary>
                ''' <value>The child row of the relation 'BV_T22LNDBER_T22LNDBER'.</value>
                ''' <returns>The <see cref="BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow"/> object related to this row.</returns>
                Public ReadOnly Property T22LNDBER_Row As BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow
                    Get
                        ' Gets the child table by name from this row's table. DirectCast throws
                        ' InvalidCastException unless the result is a T22LNDBERTable or a subclass
                        ' of it.
                        Dim t As BV_T22LNDBERView.T22LNDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("T22LNDBER"), BV_T22LNDBERView.T22LNDBERTable)
                        ' Gets the rows whose REFPKEY equals this row's PKEY from the index on
                        ' that column, instead of scanning the table.
                        Dim lst As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' When several children match, only the first is returned and the rest are
                        ' left untouched.
                        If lst.Count <> 0 Then
                            Return DirectCast(lst(0), BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow)
                        Else
                            ' NewRow has already set PKEY to the row identifier through InitRow.
                            ' The next line replaces it with a new GUID in "N" format: 32 hex
                            ' digits with no hyphens.
                            Dim newRow As BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow = DirectCast(t.NewRow(), BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow)
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the next read find
                            ' this child. For example, a parent with PKEY K and no child gets a
                            ' new child keyed by a fresh GUID with REFPKEY K, and a later read
                            ' looks up K again.
                            newRow.REFPKEY = Me.PKEY
                            ' Because this insert happens inside a getter, reading T22LND or
                            ' T22LND_DESC can also add a row to the child table. Code that only
                            ' reads these values may still change the data.
                            t.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Gets or sets the T22LND-value of the depending BERICHT.
                ''' T22LND-class has only single element T22LND
                ''' </summary>
                ''' <value>The single T22LND-value.</value>
                ''' <returns>The single T22LND-value.</returns>
                Public Property T22LND As String
                    Get
                        ' Returns the stored value in VALUEDB. When the parent has no child yet,
                        ' the call through T22LNDBER_Row first inserts one, and its VALUEDB starts
                        ' as the column's initial value.
                        Return Me.T22LNDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The child is fetched once, so the comparison and both writes act on the
                        ' same row and the lookup runs only once.
                        Dim c_Row As BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow = Me.T22LNDBER_Row
                        ' Writes only when Compare.String reports a difference, so assigning the
                        ' current value again changes neither column.
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(c_Row.VALUEDB, value) Then
                            c_Row.VALUEDB = value
                            ' VALUE, which T22LND_DESC returns, is overwritten with the raw value
                            ' as well. For example, with VALUEDB "A" and VALUE "Apple", setting
                            ' "B" leaves both columns "B", while setting "A" writes nothing and
                            ' keeps "Apple".
                            c_Row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the same child row. It reflects the last write to that
                ''' column, whether by the T22LND setter or by other code, and reading it inserts
                ''' the child if none exists.
                ''' </summary>
                Public ReadOnly Property T22LND_DESC As String
                    Get
                        Return Me.T22LNDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Gets the <see cref="BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow"/> child row object related to this row.
                ''' If the child row doesn't exist yet a new one is inserted automatically in the <see cref="BV_T22LNDBERView.T22COLORBERTable"/>.
                ''' </summary>
                ''' <value>The child row of the relation 'BV_T22LNDBER_T22COLORBER'.</value>
                ''' <returns>The <see cref="BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow"/> object related to this row.</returns>
                Public ReadOnly Property T22COLORBER_Row As BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow
                    Get
                        ' Same lookup as T22LNDBER_Row, run against the T22COLORBER child table
                        ' and its REFPKEY index.
                        Dim t As BV_T22LNDBERView.T22COLORBERTable = DirectCast(MyBase.GetSafeChildTableProperties("T22COLORBER"), BV_T22LNDBERView.T22COLORBERTable)
                        Dim lst As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Several matches are possible; only the first is used.
                        If lst.Count <> 0 Then
                            Return DirectCast(lst(0), BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow)
                        Else
                            ' Created the same way as the T22LNDBER child: the InitRow key is
                            ' replaced by a hyphen-free GUID, REFPKEY is set to this row's PKEY,
                            ' and the row is added.
                            Dim newRow As BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow = DirectCast(t.NewRow(), BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow)
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            t.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Gets or sets the T22COLOR-value of the depending BERICHT.
                ''' T22COLOR-class has only single element T22COLOR
                ''' </summary>
                ''' <value>The single T22COLOR-value.</value>
                ''' <returns>The single T22COLOR-value.</returns>
                Public Property T22COLOR As String
                    Get
                        ' Reading T22COLOR goes through T22COLORBER_Row, so a missing child row is
                        ' inserted before VALUEDB is read.
                        Return Me.T22COLORBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim c_Row As BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow = Me.T22COLORBER_Row
                        ' A changed value is written to both VALUEDB and VALUE; an unchanged one
                        ' writes nothing, so any separate description in VALUE survives.
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(c_Row.VALUEDB, value) Then
                            c_Row.VALUEDB = value
                            c_Row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description side of T22COLOR. It shows whatever was last written to VALUE, and
                ''' reading it can insert the child row.
                ''' </summary>
                Public ReadOnly Property T22COLOR_DESC As String
                    Get
                        Return Me.T22COLORBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Gets the <see cref="BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow"/> child row object related to this row.
                ''' If the child row doesn't exist yet a new one is inserted automatically in the <see cref="BV_T22LNDBERView.T22BEMBERTable"/>.
                ''' </summary>
                ''' <value>The child row of the relation 'BV_T22LNDBER_T22BEMBER'.</value>
                ''' <returns>The <see cref="BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow"/> object related to this row.</returns>
                Public ReadOnly Property T22BEMBER_Row As BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow
                    Get
                        ' Same lookup again, this time for the T22BEMBER child table.
                        Dim t As BV_T22LNDBERView.T22BEMBERTable = DirectCast(MyBase.GetSafeChildTableProperties("T22BEMBER"), BV_T22LNDBERView.T22BEMBERTable)
                        Dim lst As Global.ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Only the first matching child is returned when several share this PKEY.
                        If lst.Count <> 0 Then
                            Return DirectCast(lst(0), BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow)
                        Else
                            ' New T22BEMBER child: GUID key in place of the row identifier,
                            ' REFPKEY pointing at this row, then added to the table.
                            Dim newRow As BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow = DirectCast(t.NewRow(), BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow)
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            t.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Gets or sets the T22BEM-value of the depending BERICHT.
                ''' T22BEM-class has only single element T22BEM
                ''' </summary>
                ''' <value>The single T22BEM-value.</value>
                ''' <returns>The single T22BEM-value.</returns>
                Public Property T22BEM As String
                    Get
                        ' Reading T22BEM can insert a T22BEMBER child row through T22BEMBER_Row.
                        Return Me.T22BEMBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim c_Row As BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow = Me.T22BEMBER_Row
                        ' Both columns are written together, and only when the value differs from
                        ' VALUEDB.
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(c_Row.VALUEDB, value) Then
                            c_Row.VALUEDB = value
                            c_Row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the T22BEMBER child, which the T22BEM setter overwrites on
                ''' every real change.
                ''' </summary>
                Public ReadOnly Property T22BEM_DESC As String
                    Get
                        Return Me.T22BEMBER_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Child table for the T22LNDBER values. It has eight columns, no child tables of its own
        ''' and no relations, and its rows are tied to a BV_T22LNDBERTable row through REFPKEY.
        ''' </summary>
        Public Class T22LNDBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Column definitions "

            ''' <summary>
            ''' Key column. Rows created by T22LNDBER_Row hold a GUID here instead of the row
            ''' identifier that InitRow puts in.
            ''' </summary>
            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Holds the parent row's PKEY. T22LNDBER_Row reads the index on this column to find
            ''' the child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE holds the description and VALUEDB the stored value. The parent's T22LND setter
            ''' writes both, and the view columns with these suffixes are bound to them.
            ''' </summary>
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched by the parent row's
            ''' properties; only the view columns of the same suffix reach them.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

            ''' <summary>
            ''' Used by Clone. It adds the same eight columns as the public constructor but gives
            ''' the base no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("T22LNDBER")
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_T22LNDBERTable.CreateChildTables with that table as parent. The name
            ''' passed to the base is the key that CreateColumns, the relations and T22LNDBER_Row
            ''' use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_T22LNDBERView.BV_T22LNDBERTable)
                MyBase.New("T22LNDBER", parentTable)
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region " Public methods "

            ''' <summary>
            ''' Clones through the parameterless constructor, so this code sets no parent table on
            ''' the copy.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_T22LNDBERView.T22LNDBERTable())
            End Function

#End Region

#Region " Protected methods "

            ''' <summary>
            ''' Adds the columns in the order they are declared, from PKEY to VALUEDB. Both
            ''' constructors call it before InitClass.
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
            End Sub

#Region " NewRow factory methods "

            ''' <summary>
            ''' Same key seeding as the parent table: PKEY starts as the row identifier until a
            ''' caller replaces it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a T22LNDBERRow with an InitRow key. Callers such as T22LNDBER_Row set REFPKEY
            ''' and add the row themselves.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return Me.InitRow(New BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow(Me))
            End Function

#End Region

#End Region

#Region " Public properties "

            ''' <summary>
            ''' The type NewRow creates. Keep the two in step.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_T22LNDBERView.T22LNDBERTable.T22LNDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports TableViewChild, while the parent BV_T22LNDBERTable reports TableView.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.TableViewChild
                End Get
            End Property

#End Region

#Region " Table row class "

            ''' <summary>
            ''' Typed row of T22LNDBERTable. Each property casts the container to that table type
            ''' and throws InvalidCastException if the row sits elsewhere.
            ''' </summary>
            Public Class T22LNDBERRow
                Inherits Global.ObroFen.Data.ModelRow

#Region " Constructors "

                Public Sub New(ByVal table As BV_T22LNDBERView.T22LNDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region " Public properties "

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's lookup matches this value against the parent's PKEY, so changing it
                ''' moves the row to another parent or detaches it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description text. The parent's T22LND_DESC returns it, and the T22LND setter
                ''' overwrites it whenever the stored value changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value. The parent's T22LND getter returns it, and its setter compares
                ''' against it before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22LNDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Child table for the T22COLORBER values. It is built the same way as T22LNDBERTable,
        ''' registered under the name T22COLORBER and found by that name.
        ''' </summary>
        Public Class T22COLORBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Column definitions "

            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

            ''' <summary>
            ''' Used by Clone; it has the same columns but no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("T22COLORBER")
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Created by BV_T22LNDBERTable.CreateChildTables. The name given to the base is the
            ''' key used by CreateColumns and T22COLORBER_Row.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_T22LNDBERView.BV_T22LNDBERTable)
                MyBase.New("T22COLORBER", parentTable)
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region " Public methods "

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so this code sets no parent
            ''' table on it.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_T22LNDBERView.T22COLORBERTable())
            End Function

#End Region

#Region " Protected methods "

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                ' The column order is the same as in the other two child tables.
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

#Region " NewRow factory methods "

            ''' <summary>
            ''' PKEY starts as the row identifier. T22COLORBER_Row then replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Does not add the row itself. The caller sets REFPKEY and calls AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return Me.InitRow(New BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow(Me))
            End Function

#End Region

#End Region

#Region " Public properties "

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_T22LNDBERView.T22COLORBERTable.T22COLORBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports TableViewChild, like the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.TableViewChild
                End Get
            End Property

#End Region

#Region " Table row class "

            ''' <summary>
            ''' Typed row of T22COLORBERTable. Its properties throw InvalidCastException if the
            ''' container is some other table type.
            ''' </summary>
            Public Class T22COLORBERRow
                Inherits Global.ObroFen.Data.ModelRow

#Region " Constructors "

                Public Sub New(ByVal table As BV_T22LNDBERView.T22COLORBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region " Public properties "

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Matched against the parent's PKEY when T22COLORBER_Row looks the child up.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description text, returned by the parent's T22COLOR_DESC and overwritten by its
                ''' T22COLOR setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value, read and compared by the parent's T22COLOR property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22COLORBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Child table for the T22BEMBER values. Its columns and construction are the same as the
        ''' other two child tables, and it is registered under the name T22BEMBER.
        ''' </summary>
        Public Class T22BEMBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Column definitions "

            Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

            ''' <summary>
            ''' Used by Clone; it has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("T22BEMBER")
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Created by BV_T22LNDBERTable.CreateChildTables. The name given to the base is the
            ''' key used by CreateColumns and T22BEMBER_Row.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_T22LNDBERView.BV_T22LNDBERTable)
                MyBase.New("T22BEMBER", parentTable)
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Global.ObroFen.Data.ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region " Public methods "

            ''' <summary>
            ''' Clones through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_T22LNDBERView.T22BEMBERTable())
            End Function

#End Region

#Region " Protected methods "

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                ' The column order is the same as in the other two child tables.
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

#Region " NewRow factory methods "

            ''' <summary>
            ''' PKEY starts as the row identifier until T22BEMBER_Row replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a row that has not been added; the caller finishes the keys and calls
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return Me.InitRow(New BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow(Me))
            End Function

#End Region

#End Region

#Region " Public properties "

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_T22LNDBERView.T22BEMBERTable.T22BEMBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports TableViewChild.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.TableViewChild
                End Get
            End Property

#End Region

#Region " Table row class "

            ''' <summary>
            ''' Typed row of T22BEMBERTable. The container cast in each property throws
            ''' InvalidCastException if the row sits in a table of another type.
            ''' </summary>
            Public Class T22BEMBERRow
                Inherits Global.ObroFen.Data.ModelRow

#Region " Constructors "

                Public Sub New(ByVal table As BV_T22LNDBERView.T22BEMBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region " Public properties "

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Matched against the parent's PKEY by T22BEMBER_Row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Description text, returned by the parent's T22BEM_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored value, read and compared by the parent's T22BEM property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView.T22BEMBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "Row and RowView Class"

        Partial Public Class BV_T22LNDBERRowView
            Inherits Global.ObroFen.Data.ModelRowView

#Region "Public Properties"

            ''' <summary>
            ''' Every property of this row view reads or writes through the matching column of the
            ''' owning BV_T22LNDBERView. The cast of _container throws InvalidCastException if the
            ''' row view belongs to a view of another type. The display name shows VALUE as
            ''' T22LNDBER_DESC, matching the description role VALUE has on the table row.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22LNDBER_DESC")>
            Public Property T22LNDBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC, QMODE and INFOCONDPARAM properties use their own names as display names;
            ''' only VALUE and VALUEDB are renamed.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22LNDBER_VALUEFIC")>
            Public Property T22LNDBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22LNDBER_VALUEQMODE")>
            Public Property T22LNDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22LNDBER_VALUEINFOCONDPARAM")>
            Public Property T22LNDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is displayed under the bare table name. A consumer that reads
            ''' DisplayNameAttribute therefore shows the stored value as T22LNDBER and the
            ''' description as T22LNDBER_DESC.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22LNDBER")>
            Public Property T22LNDBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22LNDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The T22COLORBER properties follow the same naming: VALUE is displayed with a _DESC
            ''' suffix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22COLORBER_DESC")>
            Public Property T22COLORBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22COLORBER_VALUEFIC")>
            Public Property T22COLORBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22COLORBER_VALUEQMODE")>
            Public Property T22COLORBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22COLORBER_VALUEINFOCONDPARAM")>
            Public Property T22COLORBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value of the T22COLORBER group, displayed as T22COLORBER.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22COLORBER")>
            Public Property T22COLORBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22COLORBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The T22BEMBER properties follow the same pattern; VALUE is displayed as
            ''' T22BEMBER_DESC.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22BEMBER_DESC")>
            Public Property T22BEMBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22BEMBER_VALUEFIC")>
            Public Property T22BEMBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22BEMBER_VALUEQMODE")>
            Public Property T22BEMBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("T22BEMBER_VALUEINFOCONDPARAM")>
            Public Property T22BEMBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value of the T22BEMBER group, displayed under the bare name T22BEMBER.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("T22BEMBER")>
            Public Property T22BEMBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BV_T22LNDBERView).T22BEMBER_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class
#End Region

    End Class
End Namespace
