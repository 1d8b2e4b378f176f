' Models a parent table in which each row owns one child record with paired ID and VALUE fields,
' and shows both through a flat view. BV_VARFLDIDBERTable holds IDX, PKEY and REFPKEY. It builds
' the nested VARFLDIDBERTable as its child and relates its own PKEY to the child's REFPKEY. Each
' parent row reaches its child through an index on REFPKEY and creates that child the first time
' it is accessed. The view, named P5AKTE_BV_VARFLDIDBER, is built over the parent table or under a
' parent row, and it exposes the ten child ID and VALUE columns under VARFLDIDBER_-prefixed names
' for the row view to read and write. The table's CreateView picks the view constructor that fits
' the runtime type of the parent row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class BV_VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds the view directly over the table with no parent row; CreateView uses this form when
    ''' the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VARFLDIDBERTable)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors all pass the same view name, the row and the relation to
    ''' the base. They differ only in the row type they accept, so CreateView can cast to an exact
    ''' type in each of its branches.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Fetches the child table stored under the key VARFLDIDBER; the cast throws if that entry is
    ''' not a VARFLDIDBERTable. Each of the child's ten ID and VALUE columns is mapped to a view
    ''' column with the VARFLDIDBER_ prefix, so VALUEDB becomes VARFLDIDBER_VALUEDB. The child's
    ''' IDX, PKEY and REFPKEY are not mapped. Each new column is kept in a field and added to the
    ''' base column list, so the row view accessors need this method to have run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim tbl1 As VARFLDIDBERTable = CType(_tables.Value("VARFLDIDBER"), VARFLDIDBERTable)
        _VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)("VARFLDIDBER_ID", tbl1.IDColumn)
        MyBase.Columns.Add(_VARFLDIDBER_IDColumn)
        _VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDFIC", tbl1.IDFICColumn)
        MyBase.Columns.Add(_VARFLDIDBER_IDFICColumn)
        _VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDQMODE", tbl1.IDQMODEColumn)
        MyBase.Columns.Add(_VARFLDIDBER_IDQMODEColumn)
        _VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDINFOCONDPARAM", tbl1.IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)
        _VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDDB", tbl1.IDDBColumn)
        MyBase.Columns.Add(_VARFLDIDBER_IDDBColumn)
        _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUE", tbl1.VALUEColumn)
        MyBase.Columns.Add(_VARFLDIDBER_VALUEColumn)
        _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", tbl1.VALUEFICColumn)
        MyBase.Columns.Add(_VARFLDIDBER_VALUEFICColumn)
        _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", tbl1.VALUEQMODEColumn)
        MyBase.Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)
        _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", tbl1.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)
        _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", tbl1.VALUEDBColumn)
        MyBase.Columns.Add(_VARFLDIDBER_VALUEDBColumn)
    End Sub

#Region "fields"
    ''' <summary>
    ''' Set only in CreateColumns and Nothing until then; the read-only properties below just return
    ''' them.
    ''' </summary>
    Protected _VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Read-only accessors that BV_VARFLDIDBERRowView uses to reach each mapped column when it
    ''' reads or writes a value.
    ''' </summary>
    Public ReadOnly Property VARFLDIDBER_IDColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row passed in by the base in the typed row view; the cast throws unless the
    ''' inner row is a BV_VARFLDIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VARFLDIDBERRowView(Me, CType(innerRow, BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the typed row view type, which matches what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_VARFLDIDBERRowView)
        End Get
    End Property

    Partial Public Class BV_VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' IDX defaults to 0. PKEY starts as Nothing, is flagged as the primary key and gets the
        ''' row identifier in InitRow. REFPKEY has no default, and nothing in this class fills it.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

        ''' <summary>
        ''' Parameterless form used by Clone. It adds the columns but creates no child table and no
        ''' relation, so a table built this way has no VARFLDIDBER child.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_VARFLDIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters here. The columns must exist before the relation names PKEY, and the child
        ''' table must be built before Me.Column looks up its REFPKEY column. The relation links
        ''' this table's PKEY to the child's REFPKEY.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("BV_VARFLDIDBER", parentTable)
            AddColumns()
            CreateChildTables()
            CreateRelation("BV_VARFLDIDBER_VARFLDIDBER", Columns.Column("PKEY"), Me.Column("VARFLDIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only expressions and extended properties onto a fresh table from the
        ''' parameterless constructor; rows, the parent link, the child table and the relation are
        ''' not carried over.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim mt As ObroFen.Data.ModelTable = New BV_VARFLDIDBERTable()
            Expressions.CopyTo(mt.Expressions)
            ExtendedProperties.CopyTo(mt.ExtendedProperties)
            Return mt
        End Function

        ''' <summary>
        ''' Sets the order of the base column list: IDX, then PKEY, then REFPKEY.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can build different children. The new VARFLDIDBERTable
        ''' receives Me as its parent table, and the local is not read again. Later code finds the
        ''' child by the name VARFLDIDBER through this table.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim varfldidberTable As New VARFLDIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a view
        ''' over this table, and each of the four known row types gives a child view under that row
        ''' and relation. For example, a P5AKTERowView parent takes the second branch and is cast
        ''' before the call.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim mv As ObroFen.Data.ModelView
            ' ReferenceEquals tests for a missing parent by reference alone, without using any
            ' equality the row types may define.
            If Object.ReferenceEquals(parentRow, Nothing) Then
                mv = New BV_VARFLDIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                mv = New BV_VARFLDIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                mv = New BV_VARFLDIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERRowView Then
                mv = New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
                mv = New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
            Else
                ' Any other parent row type goes to the base implementation, so the result may not
                ' be a BV_VARFLDIDBERView.
                mv = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return mv
        End Function

        ''' <summary>
        ''' Gives the primary key column the row's own identifier, so a row from NewRow has a PKEY
        ''' before anyone sets it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every typed row made here passes through InitRow, so it starts with PKEY equal to its
        ''' row identifier.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VARFLDIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VARFLDIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as NewType; its VARFLDIDBER child reports OldType.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.NewType
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose accessors read and write through the columns of the table that owns it;
        ''' _container must be a BV_VARFLDIDBERTable for the casts to succeed.
        ''' </summary>
        Public Class BV_VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VARFLDIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](CType(_container, BV_VARFLDIDBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BV_VARFLDIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BV_VARFLDIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child row whose REFPKEY equals this row's PKEY, found through the child
            ''' table's index on REFPKEY. If no child exists it creates one, so even a read can add
            ''' a row to the child table. If several rows match, only the first is returned.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Row() As VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim t As VARFLDIDBERTable = CType(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERTable)
                    Dim c As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    Dim r As VARFLDIDBERTable.VARFLDIDBERRow
                    If c.Count = 0 Then
                        ' The new child's PKEY is a fresh GUID written as 32 hex digits with no
                        ' hyphens, which replaces the row identifier InitRow gave it. Its REFPKEY
                        ' is this row's PKEY, so it meets the same match used above. For example,
                        ' a parent with PKEY p and no child ends up with one child whose REFPKEY
                        ' is p.
                        r = CType(t.NewRow, VARFLDIDBERTable.VARFLDIDBERRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                    Else
                        r = CType(c(0), VARFLDIDBERTable.VARFLDIDBERRow)
                    End If
                    Return r
                End Get
            End Property

            ''' <summary>
            ''' Exposes the child's VALUEDB. Reading it goes through VARFLDIDBER_Row, so it can
            ''' create the child row.
            ''' </summary>
            Public Property VARFLD() As String
                Get
                    Return VARFLDIDBER_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' With evaluates VARFLDIDBER_Row once, so the comparison and both writes use
                    ' the same child row. VALUEDB and VALUE are both set to the new value only
                    ' when CommonFunctions.Compare.String finds it different from VALUEDB. A value
                    ' equal to VALUEDB therefore leaves VALUE unchanged, even if VALUE held
                    ' something else.
                    With VARFLDIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE, which the VARFLD setter overwrites with the same value it
            ''' writes to VALUEDB; like VARFLD, reading it can create the child row.
            ''' </summary>
            Public ReadOnly Property VARFLD_DESC() As String
                Get
                    Return VARFLDIDBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    Partial Public Class VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' PKEY is the primary key; InitRow fills it, and BV_VARFLDIDBERRow.VARFLDIDBER_Row
        ''' overwrites it with a GUID. REFPKEY holds the parent row's PKEY and is the column the
        ''' parent indexes to find its child. IDX defaults to 0, and the ten ID and VALUE string
        ''' columns start as Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless form used by Clone; it creates the table without a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VARFLDIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name VARFLDIDBER passed here is the same string the parent table and the view use to
        ''' look this table up.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
            MyBase.New("VARFLDIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same narrow copy as the parent table's Clone: only expressions and extended properties
        ''' are copied, not rows or the parent link.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim mt As ObroFen.Data.ModelTable = New VARFLDIDBERTable()
            Expressions.CopyTo(mt.Expressions)
            ExtendedProperties.CopyTo(mt.ExtendedProperties)
            Return mt
        End Function

        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Fills PKEY from the row identifier, as the parent table does; VARFLDIDBER_Row later
        ''' replaces it with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VARFLDIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VARFLDIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.OldType
            End Get
        End Property

        ''' <summary>
        ''' Typed row for the child table; each accessor casts _container to VARFLDIDBERTable and
        ''' reads or writes the matching column.
        ''' </summary>
        Public Class VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VARFLDIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](CType(_container, VARFLDIDBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDColumn, Value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDFICColumn, Value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDDBColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class BV_VARFLDIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each accessor casts the container to BV_VARFLDIDBERView to reach the column built in
        ''' CreateColumns, then casts that column to ModelColumn(Of String) with DirectCast. This
        ''' works only when the container's CreateColumns has run and the column object is a
        ''' ModelColumn(Of String).
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER_ID")> _
        Public Property VARFLDIDBER_ID() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_IDFIC")> _
        Public Property VARFLDIDBER_IDFIC() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_IDQMODE")> _
        Public Property VARFLDIDBER_IDQMODE() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_IDINFOCONDPARAM")> _
        Public Property VARFLDIDBER_IDINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_IDDB")> _
        Public Property VARFLDIDBER_IDDB() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under the name VARFLDIDBER_DESC rather than the property name; VALUE is the column
        ''' the table row exposes as VARFLD_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")> _
        Public Property VARFLDIDBER_VALUE() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEFIC")> _
        Public Property VARFLDIDBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEQMODE")> _
        Public Property VARFLDIDBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEINFOCONDPARAM")> _
        Public Property VARFLDIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Shown under the name VARFLDIDBER. It is the same VALUEDB column that the table row's
        ''' VARFLD reads and writes, but this setter does not copy the value into VARFLDIDBER_VALUE
        ''' the way VARFLD does.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER")> _
        Public Property VARFLDIDBER_VALUEDB() As String
            Get
                Return [Get](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class
End Namespace
