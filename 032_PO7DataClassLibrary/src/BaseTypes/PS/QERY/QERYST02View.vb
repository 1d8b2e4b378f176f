' Builds a flattened view over the rows of a detail table, QERYST02Table, showing its CAPTION,
' FUNCTION, HIDDEN, ORDERIDX, ORDERDIRECTION and LFLDPARAMS columns beside the VALUE columns of
' its child table, LFLDPKEYTable. QERYST02Table is built under a QERYTable parent, creates the
' LFLDPKEY child table and links its own PKEY to the child's REFPKEY. Each QERYST02Row reaches its
' LFLDPKEY child row through LFLDPKEY_Row, which creates that row the first time it is asked for.
' On the view side, CreateColumns binds one view column to each source column, NewRow wraps table
' rows in QERYST02RowView, and the row view's properties read and write through those view
' columns. The table's CreateView chooses the view constructor from the runtime type of the parent
' row.
Imports PatConstants 
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions


Namespace BaseTypes.PS.QERY
Partial Public Class QERYST02View
    Inherits ObroFen.Data.Specialized.ModelView
    'DTO-axis: !!
    Protected _QERYST02_CAPTIONColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These view columns stay Nothing until CreateColumns runs; every public ...Column property
    ''' below returns them as they are, so reading one before the base class has called
    ''' CreateColumns yields Nothing.
    ''' </summary>
    Protected _QERYST02_FUNCTIONColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' HIDDEN and ORDERIDX are the only Integer columns in the view. Both are created with 0 as
    ''' their last constructor argument, matching the 0 given to the underlying table columns.
    ''' </summary>
    Protected _QERYST02_HIDDENColumn As ModelColumn(Of Integer, Integer)
    Protected _QERYST02_ORDERIDXColumn As ModelColumn(Of Integer, Integer)
    Protected _QERYST02_ORDERDIRECTIONColumn As ModelColumn(Of String, String)
    Protected _QERYST02_LFLDPARAMSColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The LFLDPKEY_ fields are bound to columns of the child LFLDPKEYTable rather than
    ''' QERYST02Table, so one view row carries values from both tables side by side.
    ''' </summary>
    Protected _LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE4Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
    Protected _LFLDPKEY_VALUE8Column As ModelColumn(Of String, String)
    'DTO-axis!!
    Public Sub New(ByVal mt As QERYST02Table)
        ' Root view directly over a QERYST02Table with no parent row. QERYST02Table.CreateView
        ' uses this constructor when its parentRow is Nothing. Every constructor passes the same
        ' view name "QERY_QERYST02" to the base.
        MyBase.New("QERY_QERYST02", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of parentRow. Each one is
    ''' what CreateView calls after its matching TypeOf test, and each forwards the relation
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As QERYView.QERYRowView, ByVal relation As ModelRelation)
        MyBase.New("QERY_QERYST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYView.QERYTable.QERYRow, ByVal relation As ModelRelation)
        MyBase.New("QERY_QERYST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A QERYST02 row view can itself be the parent row, alongside QERY rows, as the CreateView
    ''' dispatch shows.
    ''' </summary>
    Public Sub New(ByVal parentRow As QERYST02RowView, ByVal relation As ModelRelation)
        MyBase.New("QERY_QERYST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYST02Table.QERYST02Row, ByVal relation As ModelRelation)
        MyBase.New("QERY_QERYST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Runs when the base ModelView asks for its columns. Each source column is wrapped in a named
    ''' view column and added to Columns, which also fills the protected fields that the row view's
    ''' properties depend on.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Both tables are fetched by name from _tables, so a view whose table set has no
        ' "QERYST02" or "LFLDPKEY" entry cannot build its columns. The LFLDPKEY table only exists
        ' when QERYST02Table was made through its public constructor, which calls
        ' CreateChildTables.
        Dim tblQERYST02 As QERYST02Table = _tables.Value("QERYST02")
        Dim tblLFLDPKEY As LFLDPKEYTable = _tables.Value("LFLDPKEY")

        ' View column names are the source column name prefixed with the table name, e.g. CAPTION
        ' becomes "QERYST02_CAPTION". This keeps the CAPTION/VALUE-style names of the two tables
        ' from clashing in one flat column set.
        _QERYST02_CAPTIONColumn = New ModelColumn(Of String, String)("QERYST02_CAPTION", tblQERYST02.CAPTIONColumn)
        Columns.Add(_QERYST02_CAPTIONColumn)
        _QERYST02_FUNCTIONColumn = New ModelColumn(Of String, String)("QERYST02_FUNCTION", tblQERYST02.FUNCTIONColumn)
        Columns.Add(_QERYST02_FUNCTIONColumn)
        ' The third argument is left out and 0 is passed as the last argument, the same 0 that
        ' HIDDENColumn is created with in QERYST02Table.
        _QERYST02_HIDDENColumn = New ModelColumn(Of Integer, Integer)("QERYST02_HIDDEN", tblQERYST02.HIDDENColumn, , 0)
        Columns.Add(_QERYST02_HIDDENColumn)
        _QERYST02_ORDERIDXColumn = New ModelColumn(Of Integer, Integer)("QERYST02_ORDERIDX", tblQERYST02.ORDERIDXColumn, , 0)
        Columns.Add(_QERYST02_ORDERIDXColumn)
        _QERYST02_ORDERDIRECTIONColumn = New ModelColumn(Of String, String)("QERYST02_ORDERDIRECTION", tblQERYST02.ORDERDIRECTIONColumn)
        Columns.Add(_QERYST02_ORDERDIRECTIONColumn)
        _QERYST02_LFLDPARAMSColumn = New ModelColumn(Of String, String)("QERYST02_LFLDPARAMS", tblQERYST02.LFLDPARAMSColumn)
        Columns.Add(_QERYST02_LFLDPARAMSColumn)

        ' From here on, the columns come from the child table. View rows read them through the
        ' relation the view was built with, not through QERYST02Row.LFLDPKEY_Row.
        _LFLDPKEY_VALUEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUE", tblLFLDPKEY.VALUEColumn)
        Columns.Add(_LFLDPKEY_VALUEColumn)
        _LFLDPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEFIC", tblLFLDPKEY.VALUEFICColumn)
        Columns.Add(_LFLDPKEY_VALUEFICColumn)
        _LFLDPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEQMODE", tblLFLDPKEY.VALUEQMODEColumn)
        Columns.Add(_LFLDPKEY_VALUEQMODEColumn)
        _LFLDPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEINFOCONDPARAM", tblLFLDPKEY.VALUEINFOCONDPARAMColumn)
        Columns.Add(_LFLDPKEY_VALUEINFOCONDPARAMColumn)
        _LFLDPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEDB", tblLFLDPKEY.VALUEDBColumn)
        Columns.Add(_LFLDPKEY_VALUEDBColumn)
        _LFLDPKEY_VALUE1Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE1", tblLFLDPKEY.VALUE1Column)
        Columns.Add(_LFLDPKEY_VALUE1Column)
        _LFLDPKEY_VALUE2Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE2", tblLFLDPKEY.VALUE2Column)
        Columns.Add(_LFLDPKEY_VALUE2Column)
        _LFLDPKEY_VALUE3Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE3", tblLFLDPKEY.VALUE3Column)
        Columns.Add(_LFLDPKEY_VALUE3Column)
        _LFLDPKEY_VALUE4Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE4", tblLFLDPKEY.VALUE4Column)
        Columns.Add(_LFLDPKEY_VALUE4Column)
        _LFLDPKEY_VALUE5Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE5", tblLFLDPKEY.VALUE5Column)
        Columns.Add(_LFLDPKEY_VALUE5Column)
        _LFLDPKEY_VALUE6Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE6", tblLFLDPKEY.VALUE6Column)
        Columns.Add(_LFLDPKEY_VALUE6Column)
        _LFLDPKEY_VALUE7Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE7", tblLFLDPKEY.VALUE7Column)
        Columns.Add(_LFLDPKEY_VALUE7Column)
        _LFLDPKEY_VALUE8Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE8", tblLFLDPKEY.VALUE8Column)
        Columns.Add(_LFLDPKEY_VALUE8Column)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the fields set in CreateColumns. QERYST02RowView casts its container
    ''' to QERYST02View and goes through these to reach the right column.
    ''' </summary>
    Public ReadOnly Property QERYST02_CAPTIONColumn As ModelColumn(Of String, String)
        Get
            Return _QERYST02_CAPTIONColumn
        End Get
    End Property
    Public ReadOnly Property QERYST02_FUNCTIONColumn As ModelColumn(Of String, String)
        Get
            Return _QERYST02_FUNCTIONColumn
        End Get
    End Property
    Public ReadOnly Property QERYST02_HIDDENColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _QERYST02_HIDDENColumn
        End Get
    End Property
    Public ReadOnly Property QERYST02_ORDERIDXColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _QERYST02_ORDERIDXColumn
        End Get
    End Property
    Public ReadOnly Property QERYST02_ORDERDIRECTIONColumn As ModelColumn(Of String, String)
        Get
            Return _QERYST02_ORDERDIRECTIONColumn
        End Get
    End Property
    Public ReadOnly Property QERYST02_LFLDPARAMSColumn As ModelColumn(Of String, String)
        Get
            Return _QERYST02_LFLDPARAMSColumn
        End Get
    End Property
    ''' <summary>
    ''' The LFLDPKEY_ accessors expose child-table columns. QERYST02RowView shows LFLDPKEY_VALUE
    ''' under the display name "LFLDPKEY_DESC" and LFLDPKEY_VALUEDB under "LFLDPKEY".
    ''' </summary>
    Public ReadOnly Property LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE6Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property LFLDPKEY_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _LFLDPKEY_VALUE8Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in the typed row view. DirectCast throws InvalidCastException if innerRow
    ''' is not a QERYST02Table.QERYST02Row, so this view only accepts rows coming from
    ''' QERYST02Table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        'DTO-axis: !!
        Return New QERYST02RowView(Me, DirectCast(innerRow, QERYST02Table.QERYST02Row))
        'DTO-axis!!
    End Function

    ''' <summary>
    ''' Reports QERYST02RowView as the row type, matching what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(QERYST02RowView)
        End Get
    End Property

    ''' <summary>
    ''' Typed table named "QERYST02". It declares its columns, creates its LFLDPKEY child table and
    ''' the relation to it, and builds rows whose primary key is preset from the row identifier.
    ''' </summary>
    Public Class QERYST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly, so they can only be assigned in a constructor. Both
        ''' constructors repeat the same assignments before AddColumns puts the columns into
        ''' Columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly CAPTIONColumn As ModelColumn(Of String)
        Public ReadOnly FUNCTIONColumn As ModelColumn(Of String)
        Public ReadOnly HIDDENColumn As ModelColumn(Of Integer)
        Public ReadOnly ORDERIDXColumn As ModelColumn(Of Integer)
        Public ReadOnly ORDERDIRECTIONColumn As ModelColumn(Of String)
        Public ReadOnly LFLDPARAMSColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Parameterless constructor, used by Clone. It builds and adds the same columns as the
        ''' public constructor, but it does not call CreateChildTables or CreateRelation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("QERYST02")
            ' PKEY is the only column marked IsPKey. InitRow fills it through PrimaryKeyColumn,
            ' and the LFLDPKEY relation uses it as the parent side.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            ' IDX, HIDDEN and ORDERIDX are created with 0 as a second argument. The String columns
            ' get none.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            CAPTIONColumn = New ModelColumn(Of String)("CAPTION")
            FUNCTIONColumn = New ModelColumn(Of String)("FUNCTION")
            HIDDENColumn = New ModelColumn(Of Integer)("HIDDEN", 0)
            ORDERIDXColumn = New ModelColumn(Of Integer)("ORDERIDX", 0)
            ORDERDIRECTIONColumn = New ModelColumn(Of String)("ORDERDIRECTION")
            LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor for use under a QERYTable parent. The order matters: the columns must
        ''' be in Columns before CreateRelation looks up "PKEY", and the LFLDPKEY child table must
        ''' exist before its REFPKEY column is looked up. InitClass runs last, after the structure
        ''' is complete.
        ''' </summary>
        Public Sub New(ByVal parentTable As QERYView.QERYTable)
            MyBase.New("QERYST02", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            'DTO-axis: !!
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            CAPTIONColumn = New ModelColumn(Of String)("CAPTION")
            FUNCTIONColumn = New ModelColumn(Of String)("FUNCTION")
            HIDDENColumn = New ModelColumn(Of Integer)("HIDDEN", 0)
            ORDERIDXColumn = New ModelColumn(Of Integer)("ORDERIDX", 0)
            ORDERDIRECTIONColumn = New ModelColumn(Of String)("ORDERDIRECTION")
            LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS")
            'DTO-axis!!
            AddColumns()
            ' Creates the LFLDPKEYTable child. It must run before the next call, which refers to
            ' that child table by name.
            CreateChildTables()
            ' Links this table's PKEY to LFLDPKEY.REFPKEY under the name "QERYST02_LFLDPKEY". This
            ' is the same key pair that LFLDPKEY_Row searches and fills in by hand.
            CreateRelation("QERYST02_LFLDPKEY", Columns.Column("PKEY"), Column("LFLDPKEY", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The instance handed to InitClone comes from the parameterless constructor. That
        ''' constructor sets up the columns but does not itself create the LFLDPKEY child table or
        ''' the relation.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New QERYST02Table)
        End Function

#Region "Structure"
        ''' <summary>
        ''' Adds the column fields to Columns in declaration order. Both constructors call it before
        ''' anything that looks up columns by name.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            'DTO-axis: !!
            Columns.Add(IDXColumn)
            Columns.Add(CAPTIONColumn)
            Columns.Add(FUNCTIONColumn)
            ' Only the FUNCTION column gets these ExtendedProperties entries. FUNCTION is a Visual
            ' Basic keyword, which is also why the row property is written as [FUNCTION].
            DirectCast(FUNCTIONColumn, ModelColumn).ExtendedProperties("Generator_ColumnVarNameInTable") = "columnFUNCTION"
            DirectCast(FUNCTIONColumn, ModelColumn).ExtendedProperties("Generator_ColumnPropNameInTable") = "FUNCTIONColumn"
            DirectCast(FUNCTIONColumn, ModelColumn).ExtendedProperties("Generator_UserColumnName") = "FUNCTION"
            Columns.Add(HIDDENColumn)
            Columns.Add(ORDERIDXColumn)
            Columns.Add(ORDERDIRECTIONColumn)
            Columns.Add(LFLDPARAMSColumn)
            'DTO-axis!!
        End Sub

        ''' <summary>
        ''' Overridable, so a derived table can supply different child tables. The public
        ''' constructor calls it before creating the relation, so an override must still provide a
        ''' table named "LFLDPKEY" or that relation lookup will fail.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            'DTO-axis: !!
            Dim tblLFLDPKEY = New LFLDPKEYTable(Me)
            'DTO-axis!!
        End Sub

#End Region
        ''' <summary>
        ''' Builds the typed view for a given parent. A Nothing parent gives a root view. Otherwise
        ''' the first TypeOf branch that matches the parent row's runtime type picks the
        ''' constructor, and any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            'DTO-axis: !!
            If parentRow Is Nothing Then
                Return New QERYST02View(Me)
            ElseIf TypeOf (parentRow) Is QERYView.QERYRowView Then
                Return New QERYST02View(DirectCast(parentRow, QERYView.QERYRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is QERYView.QERYTable.QERYRow Then
                Return New QERYST02View(DirectCast(parentRow, QERYView.QERYTable.QERYRow), parentRelation)
            ElseIf TypeOf (parentRow) Is QERYST02View.QERYST02RowView Then
                Return New QERYST02View(DirectCast(parentRow, QERYST02View.QERYST02RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is QERYST02View.QERYST02Table.QERYST02Row Then
                Return New QERYST02View(DirectCast(parentRow, QERYST02View.QERYST02Table.QERYST02Row), parentRelation)
            End If
            'DTO-axis!!
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Sets the primary key column of every new row to that row's RowIdentifier, so a row has a
        ''' key before it is added. Because LFLDPKEY_Row matches children on this PKEY, a child row
        ''' keeps pointing at the key that is current when it is created.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, so callers get a row whose key is already set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New QERYST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(QERYST02Row)
            End Get
        End Property
        ''' <summary>
        ''' Marks this table as a detail table, while the child LFLDPKEYTable reports Batch.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Every property casts _container to QERYST02Table to reach its column, so an
        ''' instance only works inside that table type.
        ''' </summary>
        Public Class QERYST02Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As QERYST02Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' This key is the value the LFLDPKEY child rows store in REFPKEY. Changing it after a
            ''' child row exists means LFLDPKEY_Row will no longer find that child and will create a
            ''' new one.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property
            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Integer columns are read and written as Integer directly, with no Nothing handling
            ''' in this class.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](DirectCast(_container, QERYST02Table).IDXColumn, Value)
                End Set
            End Property
            Public Property CAPTION() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).CAPTIONColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).CAPTIONColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The brackets escape the keyword FUNCTION so it can be used as the property name.
            ''' </summary>
            Public Property [FUNCTION]() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).FUNCTIONColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).FUNCTIONColumn, Value)
                End Set
            End Property
            Public Property HIDDEN() As Integer
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).HIDDENColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](DirectCast(_container, QERYST02Table).HIDDENColumn, Value)
                End Set
            End Property
            Public Property ORDERIDX() As Integer
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).ORDERIDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](DirectCast(_container, QERYST02Table).ORDERIDXColumn, Value)
                End Set
            End Property
            Public Property ORDERDIRECTION() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).ORDERDIRECTIONColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).ORDERDIRECTIONColumn, Value)
                End Set
            End Property
            Public Property LFLDPARAMS() As String
                Get
                    Return [Get](DirectCast(_container, QERYST02Table).LFLDPARAMSColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, QERYST02Table).LFLDPARAMSColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child LFLDPKEY row whose REFPKEY equals this row's PKEY, creating and
            ''' adding it if none exists. Reading this property can therefore add a row to the child
            ''' table. If several children share the key, only the first one the index returns is
            ''' used.
            ''' </summary>
            Public ReadOnly Property LFLDPKEY_Row As LFLDPKEYTable.LFLDPKEYRow
                Get
                    ' The child table is looked up by the name "LFLDPKEY" and cast to its typed
                    ' class. The cast fails unless the child is an LFLDPKEYTable.
                    Dim tblChild = DirectCast(GetSafeChildTableProperties("LFLDPKEY"), LFLDPKEYTable)

                    Dim result As LFLDPKEYTable.LFLDPKEYRow
                    ' We expect to have at least one child row. Return it, if is has a value.
                    ' If it is the first it has to be created.
                    Dim foundRows = tblChild.IndexContainer.GetIndex(New ModelColumn() {tblChild.REFPKEYColumn}) _
                        .Rows(PKEY)
                    ' An empty match means this row has no child yet, so the Else branch creates
                    ' one. This lets getters such as LFLDPKEY and LFLDPKEY_DESC work even for a
                    ' brand-new row.
                    If foundRows.Count <> 0 Then
                        result = DirectCast(foundRows(0), LFLDPKEYTable.LFLDPKEYRow)
                    Else
                        ' NewRow sends the row through LFLDPKEYTable.InitRow, which first sets
                        ' PKEY from RowIdentifier. The next assignment then overwrites it.
                        result = DirectCast(tblChild.NewRow(), LFLDPKEYTable.LFLDPKEYRow)
                        ' A new GUID in "N" format is 32 hexadecimal digits with no hyphens, so
                        ' each child created here gets its own key.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Writing the parent's PKEY into REFPKEY is what lets the index lookup
                        ' above find this row on the next call, so only one child is created per
                        ' parent key.
                        result.REFPKEY = PKEY
                        ' The row is added before it is returned, so later lookups through the
                        ' REFPKEY index find it instead of creating another child.
                        tblChild.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Stored value of the LFLDPKEY field, kept in the child row's VALUEDB. Reading it goes
            ''' through LFLDPKEY_Row, so it may create the child row.
            ''' </summary>
            Public Property LFLDPKEY() As String
                Get
                    Return LFLDPKEY_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' The With block evaluates LFLDPKEY_Row once, so the lookup (or creation)
                    ' happens a single time for all the assignments inside.
                    With LFLDPKEY_Row
                        ' Writes only when the value differs according to Compare.String. Example:
                        ' with VALUEDB "A", setting "B" makes VALUEDB and VALUE both "B" and sets
                        ' VALUE1 through VALUE8 to Nothing; setting "B" again changes nothing.
                        If Not Compare.String.Invoke(.VALUEDB, Value) Then
                            ' VALUE is overwritten with the same value as VALUEDB. LFLDPKEY_DESC,
                            ' which returns VALUE, therefore shows the raw value until something
                            ' else sets VALUE.
                            .VALUEDB = Value
                            .VALUE = Value
                            ' VALUE1 to VALUE8 are cleared together. VALUEFIC, VALUEQMODE and
                            ' VALUEINFOCONDPARAM are left as they were.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child row's VALUE. Like LFLDPKEY, reading it may create the child row.
            ''' </summary>
            Public ReadOnly Property LFLDPKEY_DESC() As String
                Get
                    Return LFLDPKEY_Row.VALUE
                End Get
            End Property
            'DTO-axis!!
        End Class
    End Class
    ''' <summary>
    ''' Child table named "LFLDPKEY". Each row is tied to a QERYST02 row through REFPKEY and holds
    ''' VALUEDB, VALUE, the VALUE1–VALUE8 columns and three other VALUE columns.
    ''' </summary>
    Public Class LFLDPKEYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ModelColumn(Of String)
        ''' <summary>
        ''' Parameterless constructor, used by Clone. It sets up the same columns as the public
        ''' constructor and passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LFLDPKEY")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            VALUE6Column = New ModelColumn(Of String)("VALUE6")
            VALUE7Column = New ModelColumn(Of String)("VALUE7")
            VALUE8Column = New ModelColumn(Of String)("VALUE8")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from QERYST02Table.CreateChildTables with that table as parent. This table
        ''' declares no child tables of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As QERYST02View.QERYST02Table)
            MyBase.New("LFLDPKEY", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            VALUE6Column = New ModelColumn(Of String)("VALUE6")
            VALUE7Column = New ModelColumn(Of String)("VALUE7")
            VALUE8Column = New ModelColumn(Of String)("VALUE8")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is built by the parameterless constructor, without the parent table passed to
        ''' the public constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LFLDPKEYTable)
        End Function

#Region "Structure"
        ''' <summary>
        ''' Adds every column field in declaration order. Only VALUE1 gets an extended property.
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
            Columns.Add(VALUE1Column)
            ' VALUE1 alone is tagged with ColFunction = "PARAM". QERYST02Row.LFLDPKEY clears it
            ' along with VALUE2 to VALUE8 whenever VALUEDB changes.
            DirectCast(VALUE1Column, ModelColumn).ExtendedProperties("ColFunction") = "PARAM"
            Columns.Add(VALUE2Column)
            Columns.Add(VALUE3Column)
            Columns.Add(VALUE4Column)
            Columns.Add(VALUE5Column)
            Columns.Add(VALUE6Column)
            Columns.Add(VALUE7Column)
            Columns.Add(VALUE8Column)
        End Sub

#End Region
        ''' <summary>
        ''' Same keying as QERYST02Table.InitRow: the primary key starts out as RowIdentifier.
        ''' LFLDPKEY_Row replaces it with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LFLDPKEYRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LFLDPKEYRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports Batch, unlike the Detail kind of the parent QERYST02Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Batch
            End Get
        End Property

        ''' <summary>
        ''' Typed child row. Each property casts _container to LFLDPKEYTable, so it only works
        ''' inside that table type.
        ''' </summary>
        Public Class LFLDPKEYRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As LFLDPKEYTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY holds the parent QERYST02 row's PKEY. It is both the child side of the
            ''' "QERYST02_LFLDPKEY" relation and the index key that LFLDPKEY_Row searches.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](DirectCast(_container, LFLDPKEYTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what QERYST02Row.LFLDPKEY reads and writes. Setting it directly here
            ''' skips that setter's copy into VALUE and its clearing of VALUE1 to VALUE8.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Plain accessor for VALUE1. Any value stored here is wiped by the next change to
            ''' QERYST02Row.LFLDPKEY.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE1Column, Value)
                End Set
            End Property
            Public Property VALUE2() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE2Column, Value)
                End Set
            End Property
            Public Property VALUE3() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE3Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE3Column, Value)
                End Set
            End Property
            Public Property VALUE4() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE4Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE4Column, Value)
                End Set
            End Property
            Public Property VALUE5() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE5Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE5Column, Value)
                End Set
            End Property
            Public Property VALUE6() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE6Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE6Column, Value)
                End Set
            End Property
            Public Property VALUE7() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE7Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE7Column, Value)
                End Set
            End Property
            Public Property VALUE8() As String
                Get
                    Return [Get](DirectCast(_container, LFLDPKEYTable).VALUE8Column)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, LFLDPKEYTable).VALUE8Column, Value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class QERYST02RowView
        Inherits ModelRowView
        ''' <summary>
        ''' Row view properties cast _container to QERYST02View and go through its column accessors.
        ''' They work only once CreateColumns has filled those columns. DisplayName strips the
        ''' "QERYST02_" prefix, so CAPTION is shown instead of QERYST02_CAPTION.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("CAPTION")>
        Public Property QERYST02_CAPTION() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).QERYST02_CAPTIONColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).QERYST02_CAPTIONColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("FUNCTION")>
        Public Property QERYST02_FUNCTION() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).QERYST02_FUNCTIONColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).QERYST02_FUNCTIONColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' Integer view property backed by QERYST02_HIDDENColumn, whose default is 0 as given in
        ''' CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("HIDDEN")>
        Public Property QERYST02_HIDDEN() As Integer
            Get
                Return [Get](DirectCast(_container, QERYST02View).QERYST02_HIDDENColumn)
            End Get
            Set(ByVal Value As Integer)
                [Set](DirectCast(_container, QERYST02View).QERYST02_HIDDENColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("ORDERIDX")>
        Public Property QERYST02_ORDERIDX() As Integer
            Get
                Return [Get](DirectCast(_container, QERYST02View).QERYST02_ORDERIDXColumn)
            End Get
            Set(ByVal Value As Integer)
                [Set](DirectCast(_container, QERYST02View).QERYST02_ORDERIDXColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("ORDERDIRECTION")>
        Public Property QERYST02_ORDERDIRECTION() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).QERYST02_ORDERDIRECTIONColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).QERYST02_ORDERDIRECTIONColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPARAMS")>
        Public Property QERYST02_LFLDPARAMS() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).QERYST02_LFLDPARAMSColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).QERYST02_LFLDPARAMSColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as "LFLDPKEY_DESC", the same name the table row uses for its getter over
        ''' VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_DESC")>
        Public Property LFLDPKEY_VALUE() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUEFIC")>
        Public Property LFLDPKEY_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEFICColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUEQMODE")>
        Public Property LFLDPKEY_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEQMODEColumn, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUEINFOCONDPARAM")>
        Public Property LFLDPKEY_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as "LFLDPKEY", matching QERYST02Row.LFLDPKEY, which reads VALUEDB. Only this
        ''' column is written here: this setter does not copy the value into VALUE or clear VALUE1
        ''' to VALUE8 the way QERYST02Row.LFLDPKEY does.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY")>
        Public Property LFLDPKEY_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUEDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE1 through VALUE8 are shown under their own column names. Each one reads and writes
        ''' the matching child-table column through the view.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE1")>
        Public Property LFLDPKEY_VALUE1() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE1Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE1Column, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE2")>
        Public Property LFLDPKEY_VALUE2() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE2Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE2Column, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE3")>
        Public Property LFLDPKEY_VALUE3() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE3Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE3Column, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE4")>
        Public Property LFLDPKEY_VALUE4() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE4Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE4Column, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE5")>
        Public Property LFLDPKEY_VALUE5() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE5Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE5Column, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE6")>
        Public Property LFLDPKEY_VALUE6() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE6Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE6Column, Value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE7")>
        Public Property LFLDPKEY_VALUE7() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE7Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE7Column, Value)
            End Set
        End Property
        ''' <summary>
        ''' Last of the VALUE1–VALUE8 pass-throughs. Like the others, it depends on
        ''' LFLDPKEY_VALUE8Column having been filled by CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("LFLDPKEY_VALUE8")>
        Public Property LFLDPKEY_VALUE8() As String
            Get
                Return [Get](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE8Column)
            End Get
            Set(ByVal Value As String)
                [Set](DirectCast(_container, QERYST02View).LFLDPKEY_VALUE8Column, Value)
            End Set
        End Property
    End Class
End Class
End Namespace
