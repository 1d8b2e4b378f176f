' Builds a two-level model: a data table of parent-linked rows and a child detail table joined on
' the parent's PKEY to the child's REFPKEY. A view then flattens the two into one list of columns.
' When AKTEST25Table is built under an AKTE table, it creates the TRAPOVALUE child table and the
' relation between them. CreateView then picks an AKTEST25View constructor by the runtime type of
' the parent row. The view's CreateColumns looks up both tables by name and wraps one parent
' column and five child columns, and NewRow wraps each underlying row in an AKTEST25RowView. On
' the typed parent row, TRAPOVALUE_Row finds the child row through an index on REFPKEY, and it
' creates and adds one when none exists.
Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST25View
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Columns "

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs, and each pairs a prefixed view column
    ''' name with a column of one of the two tables.
    ''' </summary>
    Protected _AKTEST25_TRAPOIDColumn As  ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The TRAPOVALUE_ fields wrap child-table columns, so each view row shows child values next to
    ''' the parent's TRAPOID.
    ''' </summary>
    Protected _TRAPOVALUE_VALUEColumn As  ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TRAPOVALUE_VALUEFICColumn As  ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TRAPOVALUE_VALUEQMODEColumn As  ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TRAPOVALUE_VALUEINFOCONDPARAMColumn As  ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TRAPOVALUE_VALUEDBColumn As  ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Root view over the table itself with no parent row; every constructor passes the same view
    ''' name "AKTE_AKTEST25" to the base.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST25Table)
        MyBase.New("AKTE_AKTEST25", mt)
    End Sub
    ''' <summary>
    ''' One overload per kind of parent row; AKTEST25Table.CreateView chooses among them by testing
    ''' the parent row's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_AKTEST25", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_AKTEST25", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Also accepts a row of this same view, or of its table, as the parent together with a
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST25RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_AKTEST25", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST25Table.AKTEST25Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_AKTEST25", parentRow, relation)
    End Sub

#End Region

#Region " V Columns "

    ''' <summary>
    ''' Looks up both tables by the names "AKTEST25" and "TRAPOVALUE"; CType throws
    ''' InvalidCastException if an entry holds another table type. The order of Columns.Add calls
    ''' sets the view's column order: TRAPOID first, then the five child columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim table_AKTEST25 As AKTEST25Table =CType(Me._tables("AKTEST25"), AKTEST25Table)
        Dim childTable_TRAPOVALUE As TRAPOVALUETable = CType(Me._tables("TRAPOVALUE"), TRAPOVALUETable)
        ' The view name prefixes the source table name to the column name, so VALUE from the child
        ' table becomes TRAPOVALUE_VALUE and cannot clash with a parent column of the same name.
        Me._AKTEST25_TRAPOIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST25_TRAPOID", table_AKTEST25.TRAPOIDColumn, Nothing , Nothing )
        MyBase.Columns.Add(Me._AKTEST25_TRAPOIDColumn)
        ' From here on every column comes from the child table, so one view row carries both the
        ' parent's and the child's values.
        Me._TRAPOVALUE_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TRAPOVALUE_VALUE", childTable_TRAPOVALUE.VALUEColumn, Nothing , Nothing )
        MyBase.Columns.Add(Me._TRAPOVALUE_VALUEColumn)
        Me._TRAPOVALUE_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TRAPOVALUE_VALUEFIC", childTable_TRAPOVALUE.VALUEFICColumn, Nothing , Nothing )
        MyBase.Columns.Add(Me._TRAPOVALUE_VALUEFICColumn)
        Me._TRAPOVALUE_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TRAPOVALUE_VALUEQMODE", childTable_TRAPOVALUE.VALUEQMODEColumn, Nothing , Nothing )
        MyBase.Columns.Add(Me._TRAPOVALUE_VALUEQMODEColumn)
        Me._TRAPOVALUE_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TRAPOVALUE_VALUEINFOCONDPARAM", childTable_TRAPOVALUE.VALUEINFOCONDPARAMColumn, Nothing , Nothing )
        MyBase.Columns.Add(Me._TRAPOVALUE_VALUEINFOCONDPARAMColumn)
        Me._TRAPOVALUE_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TRAPOVALUE_VALUEDB", childTable_TRAPOVALUE.VALUEDBColumn, Nothing , Nothing )
        MyBase.Columns.Add(Me._TRAPOVALUE_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Each accessor returns Nothing before CreateColumns has run; AKTEST25RowView reaches these
    ''' through its container cast to AKTEST25View.
    ''' </summary>
    Public ReadOnly Property AKTEST25_TRAPOIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._AKTEST25_TRAPOIDColumn
        End Get
    End Property
    Public ReadOnly Property TRAPOVALUE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._TRAPOVALUE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property TRAPOVALUE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._TRAPOVALUE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property TRAPOVALUE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._TRAPOVALUE_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property TRAPOVALUE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._TRAPOVALUE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property TRAPOVALUE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._TRAPOVALUE_VALUEDBColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The inner row must be an AKTEST25Row, or CType throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow( ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New AKTEST25RowView(Me, CType(innerRow, AKTEST25Table.AKTEST25Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow builds, AKTEST25RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST25RowView)
        End Get
    End Property

#Region " AKTEST25Table class "

    ''' <summary>
    ''' Parent data table with five columns and PKEY as key; only the constructor that takes an AKTE
    ''' parent table creates the TRAPOVALUE child table and its relation.
    ''' </summary>
    Public Class AKTEST25Table
        Inherits ObroFen.Data.Specialized.ModelTable
#Region " Columns "

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly TRAPOIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Used by Clone; this constructor creates no child table and no relation, and whatever
        ''' InitClone copies is left to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST25")
            ' IsPKey marks PKEY as the key column; strings default to Nothing, and IDX defaults to
            ' 0.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY",Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN",Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX",0)
            TRAPOIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TRAPOID",Nothing)
            ' The column fields must be assigned before AddColumns, since AddColumns adds the
            ' fields themselves and would otherwise add Nothing.
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST25", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY",Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN",Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX",0)
            TRAPOIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TRAPOID",Nothing)
            Me.AddColumns()
            ' The child table must exist before CreateRelation, because Column("TRAPOVALUE",
            ' "REFPKEY") looks it up by name.
            CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY; TRAPOVALUE_Row follows the same link
            ' when it sets REFPKEY from PKEY on a new child.
            CreateRelation("AKTEST25_TRAPOVALUE", _
                           Columns("PKEY"), _
                           Column("TRAPOVALUE", "REFPKEY"), _
                           True)

            InitClass()
        End Sub
        ''' <summary>
        ''' Builds an empty instance through the parameterless constructor and lets the base
        ''' InitClone fill it in.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEST25Table())
        End Function

        ''' <summary>
        ''' The order of adds sets this table's column order: PKEY, REFPKEY, REFPKEYMAIN, IDX,
        ''' TRAPOID.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(REFPKEYMAINColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(TRAPOIDColumn)
        End Sub
        ''' <summary>
        ''' Overridable so a subclass can change which children are created; the new table is not
        ''' kept in a field, and later code reaches it by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childTable_TRAPOVALUE = New TRAPOVALUETable(Me)
        End Sub

#End Region

#Region " Table View "

        ''' <summary>
        ''' Nothing gives a root view and ignores parentRelation; each known parent row type is
        ''' matched in turn, and any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation , _
            ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST25View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST25View( CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST25View( CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST25RowView Then
                Return New AKTEST25View( CType(parentRow, AKTEST25RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST25Table.AKTEST25Row Then
                Return New AKTEST25View( CType(parentRow, AKTEST25Table.AKTEST25Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#End Region

#Region " Row Initialization "

        ''' <summary>
        ''' Writes the row's RowIdentifier into the key column before base initialisation, so a row
        ''' set up here has PKEY equal to its identifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result( PrimaryKeyColumn ) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function

#End Region

#Region " NewRow "

        ''' <summary>
        ''' MyBase.InitRow binds to the base implementation, not to the InitRow override of this
        ''' class.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New AKTEST25Row(Me))
        End Function

#End Region

#Region "RowType"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Returns the type of the row for the table so views over this table can create the correct type of rows
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Views over this table create AKTEST25Row instances from this type.
                Return GetType(AKTEST25Table.AKTEST25Row)
            End Get
        End Property
#End Region
#Region "Table Kind"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Returns the type of the table (like frame,data or rather detail, summary or repeater).
        ''' This kind is only used for layout or export purposes.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' The parent is reported as data, while its TRAPOVALUE child reports detail.
                Return PatConstants.enumTableKind.data
            End Get
        End Property
#End Region

#Region "AKTEST25Row class "
        ''' <summary>
        ''' Typed row: each property casts _container to AKTEST25Table and reads or writes through
        ''' that table's column object, so the cast fails if the row belongs to another table type.
        ''' </summary>
        Public Class AKTEST25Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As AKTEST25Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST25Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, AKTEST25Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST25Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, AKTEST25Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST25Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, AKTEST25Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Integer column; a new row holds the column default of 0.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, AKTEST25Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(CType(_container, AKTEST25Table).IDXColumn, Value)
                End Set
            End Property
            Public Property TRAPOID() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST25Table).TRAPOIDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, AKTEST25Table).TRAPOIDColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Über den Index das gesuchte Element in der Collection finden
            ''' </summary>
            Public ReadOnly Property TRAPOVALUE_Row() As TRAPOVALUETable.TRAPOVALUERow
                Get
                    ' Reaches the child table by name rather than through a field, since
                    ' CreateChildTables keeps no reference to it.
                    Dim table_TRAPOVALUE As TRAPOVALUETable = Me.GetSafeChildTableProperties("TRAPOVALUE")
                    ' Uses an index over REFPKEY and takes the rows whose REFPKEY equals this
                    ' row's PKEY.
                    Dim childrows As  ObroFen.Data.Collections.ModelRowCollection = table_TRAPOVALUE.IndexContainer.GetIndex({table_TRAPOVALUE.REFPKEYColumn}).Rows(Me.PKEY)
                    Dim result As TRAPOVALUETable.TRAPOVALUERow

                    ' Only the first match is used when several child rows share this PKEY.
                    If childrows.Count <> 0 Then
                        result = CType(childrows(0), TRAPOVALUETable.TRAPOVALUERow)
                    Else
                        ' Reading has a side effect: with PKEY "a1" and no child, a new row gets a
                        ' fresh 32-digit hex key without hyphens (format "N") and REFPKEY "a1".
                        result = CType(table_TRAPOVALUE.NewRow(), TRAPOVALUETable.TRAPOVALUERow)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ' The new row is added to the child table, so it is part of the data and
                        ' not only returned to the caller.
                        CType(table_TRAPOVALUE, ObroFen.Data.ModelTable).AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Die aktuelle Bezeichnung holen bzw. setzen
            ''' </summary>
            Public Property TRAPOVALUE() As String
                Get
                    ' Returns VALUEDB, not VALUE; because it goes through TRAPOVALUE_Row, even a
                    ' read can create a child row.
                    Return TRAPOVALUE_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' Fetches the child row once, so both writes below go to the same row, even if
                    ' it was just created.
                    Dim childrow As TRAPOVALUETable.TRAPOVALUERow = TRAPOVALUE_Row
                    ' Writes only when the compare reports a difference; with VALUEDB "x", setting
                    ' "y" makes both VALUEDB and VALUE "y", while setting "x" writes nothing.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(childrow.VALUEDB, Value) Then
                        childrow.VALUEDB = Value
                        childrow.VALUE = Value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Die Kurztexte bzw. Bezeichnung liefern
            ''' </summary>
            Public ReadOnly Property TRAPOVALUE_DESC() As String
                Get
                    ' Reads VALUE, which equals VALUEDB after the TRAPOVALUE setter but can differ
                    ' if VALUE or VALUEDB was written directly.
                    Return TRAPOVALUE_Row.VALUE
                End Get
            End Property

        End Class
#End Region

    End Class
#End Region

#Region " TRAPOVALUETable class "

    ''' <summary>
    ''' Child detail table with eight columns, joined to the parent by REFPKEY; it creates no child
    ''' tables or relations of its own.
    ''' </summary>
    Public Class TRAPOVALUETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Used by Clone; like the parent's parameterless constructor, it takes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("TRAPOVALUE")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY",Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX",0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",Nothing)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Unlike the parent table, it has no CreateChildTables or CreateRelation step, so the
        ''' hierarchy ends here.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST25Table)
            MyBase.New("TRAPOVALUE", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY",Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX",0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",Nothing)
            Me.AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Builds an empty instance and lets the base InitClone fill it in.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New TRAPOVALUETable())
        End Function

        ''' <summary>
        ''' The order of adds sets this table's column order, with VALUEDB last.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

#End Region

#Region " Row Initialization "

        ''' <summary>
        ''' Same rule as the parent: the key column takes the row's RowIdentifier before base
        ''' initialisation.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result( PrimaryKeyColumn ) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function

#End Region

#Region " NewRow "

        ''' <summary>
        ''' Returned rows go through the base InitRow; TRAPOVALUE_Row then overwrites PKEY with a
        ''' new value and sets REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New TRAPOVALUERow(Me))
        End Function
#End Region
#Region "RowType"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Returns the type of the row for the table so views over this table can create the correct type of rows
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Views over this table create TRAPOVALUERow instances from this type.
                Return GetType(TRAPOVALUETable.TRAPOVALUERow)
            End Get
        End Property
#End Region
#Region "Table Kind"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Returns the type of the table (like frame,data or rather detail, summary or repeater).
        ''' This kind is only used for layout or export purposes.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Reported as detail; the parent table reports data.
                Return PatConstants.enumTableKind.detail
            End Get
        End Property
#End Region

#Region "TRAPOVALUERow class "
        ''' <summary>
        ''' Typed child row; every property casts _container to TRAPOVALUETable, so a row held by
        ''' another table type throws on access.
        ''' </summary>
        Public Class TRAPOVALUERow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As TRAPOVALUETable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, TRAPOVALUETable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(CType(_container, TRAPOVALUETable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The parent's TRAPOVALUE_DESC reads this column, and the parent's TRAPOVALUE setter
            ''' writes it together with VALUEDB.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The parent's TRAPOVALUE property reads this column and compares against it before
            ''' writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOVALUETable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(CType(_container, TRAPOVALUETable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class
#End Region

    End Class
#End Region

    Partial Public Class AKTEST25RowView
        Inherits ObroFen.Data.ModelRowView
#Region "Public Properties - Columns"
        ''' <summary>
        ''' Each property reads or writes through the view column of the same name, found by casting
        ''' _container to AKTEST25View.
        ''' </summary>
        <System.ComponentModel.DisplayName("TRAPOID")> Public Property AKTEST25_TRAPOID() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST25View).AKTEST25_TRAPOIDColumn )
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST25View).AKTEST25_TRAPOIDColumn , value)
            End Set
        End Property

        ''' <summary>
        ''' The display name TRAPOVALUE_DESC matches the typed row property that also reads the
        ''' VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("TRAPOVALUE_DESC")> Public Property TRAPOVALUE_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEColumn )
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEColumn , value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("TRAPOVALUE_VALUEFIC")> Public Property TRAPOVALUE_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEFICColumn )
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEFICColumn , value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("TRAPOVALUE_VALUEQMODE")> Public Property TRAPOVALUE_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEQMODEColumn )
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEQMODEColumn , value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("TRAPOVALUE_VALUEINFOCONDPARAM")> Public Property TRAPOVALUE_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEINFOCONDPARAMColumn )
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEINFOCONDPARAMColumn , value)
            End Set
        End Property

        ''' <summary>
        ''' The display name TRAPOVALUE matches the typed row property over VALUEDB; this setter
        ''' does not call that property, which is what keeps VALUE in step with VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("TRAPOVALUE")> Public Property TRAPOVALUE_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEDBColumn )
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST25View).TRAPOVALUE_VALUEDBColumn , value)
            End Set
        End Property

#End Region

#Region "Public Properties - Derived Columns"

#End Region

    End Class
End Class
End Namespace
