' Defines a main BIBLIMPOST07 table whose rows each use one REFCONTEXT child row and one REFID
' child row, linked by the child's REFPKEY holding the parent's PKEY. BIBLIMPOST07Table adds its
' columns, creates both child tables and then the two relations. BIBLIMPOST07Row reads and writes
' the child values through get-or-create accessors that add a child row the first time one is
' needed. BIBLIMPOST07View builds view columns that point at the child tables' value columns, and
' BIBLIMPOST07RowView exposes them as string properties whose display names line up with the row's
' REFCONTEXT/REFCONTEXT_DESC and REFID/REFID_DESC pairs. CreateView on the table picks the view
' constructor from the runtime type of the parent row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.BIBLIMP
''' <summary>
''' View over BIBLIMPOST07Table whose columns come from the REFCONTEXT and REFID child tables in
''' CreateColumns; NewRow wraps each table row in a BIBLIMPOST07RowView.
''' </summary>
Public Class BIBLIMPOST07View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Unfiltered view over a whole table; CreateView uses this when it has no parent row. Every
    ''' constructor hands the base the same view name, so views built from a table or from any kind
    ''' of parent row all share it.
    ''' </summary>
    Public Sub New(ByVal mt As BIBLIMPOST07Table)
        MyBase.New("BIBLIMPO_BIBLIMPOST07", mt)
    End Sub

    ''' <summary>
    ''' Views the rows related to a parent row through the given relation. This overload and the
    ''' three after it differ only in the parent row type, and CreateView picks among them by
    ''' testing parentRow's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row view overload, for a plain BIBLIMPO table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row view of this same type as parent, so a BIBLIMPOST07 row can itself be the parent
    ''' of a nested BIBLIMPOST07View through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOST07RowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Plain-row counterpart of the previous overload, for a BIBLIMPOST07Row parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOST07Table.BIBLIMPOST07Row, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds twelve view columns: seven mapped onto REFCONTEXT value columns and five onto REFID
    ''' value columns, because REFIDTable has no VALUE1 or VALUE2. Each ModelColumn(Of String,
    ''' String) gets a view name prefixed with its child table's name, plus the child column it maps
    ''' to.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Both lookups need child tables registered under exactly "REFCONTEXT" and "REFID", the
        ' names REFCONTEXTTable and REFIDTable pass to their base. The casts also require those
        ' concrete table types.
        Dim treftable = CType(_tables.Value("REFCONTEXT"), REFCONTEXTTable)
        Dim trefidtable = CType(_tables.Value("REFID"), REFIDTable)

        ' Each backing field is assigned before it is added, so the public column properties
        ' return Nothing until this method has run.
        _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", treftable.VALUEColumn)

        Columns.Add(_REFCONTEXT_VALUEColumn)

        _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", treftable.VALUEFICColumn)

        Columns.Add(_REFCONTEXT_VALUEFICColumn)

        _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", treftable.VALUEQMODEColumn)

        Columns.Add(_REFCONTEXT_VALUEQMODEColumn)

        _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", treftable.VALUEINFOCONDPARAMColumn)

        Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)

        _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", treftable.VALUEDBColumn)

        Columns.Add(_REFCONTEXT_VALUEDBColumn)

        _REFCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE1", treftable.VALUE1Column)

        Columns.Add(_REFCONTEXT_VALUE1Column)

        _REFCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE2", treftable.VALUE2Column)

        Columns.Add(_REFCONTEXT_VALUE2Column)

        ' REFID gets the same mapping as REFCONTEXT, minus VALUE1 and VALUE2.
        _REFID_VALUEColumn = New ModelColumn(Of String, String)("REFID_VALUE", trefidtable.VALUEColumn)

        Columns.Add(_REFID_VALUEColumn)

        _REFID_VALUEFICColumn = New ModelColumn(Of String, String)("REFID_VALUEFIC", trefidtable.VALUEFICColumn)

        Columns.Add(_REFID_VALUEFICColumn)

        _REFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFID_VALUEQMODE", trefidtable.VALUEQMODEColumn)

        Columns.Add(_REFID_VALUEQMODEColumn)

        _REFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFID_VALUEINFOCONDPARAM", trefidtable.VALUEINFOCONDPARAMColumn)

        Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)

        _REFID_VALUEDBColumn = New ModelColumn(Of String, String)("REFID_VALUEDB", trefidtable.VALUEDBColumn)

        Columns.Add(_REFID_VALUEDBColumn)

    End Sub

    Public ReadOnly Property REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Set in CreateColumns; like the other protected column fields below, it holds Nothing before
    ''' that call.
    ''' </summary>
    Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUEFICColumn
        End Get
    End Property

    Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUEQMODEColumn
        End Get
    End Property

    Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUEDBColumn
        End Get
    End Property

    Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUE1Column
        End Get
    End Property

    Protected _REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)

    Public ReadOnly Property REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _REFCONTEXT_VALUE2Column
        End Get
    End Property

    Protected _REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' The REFID column accessors mirror the REFCONTEXT ones above.
    ''' </summary>
    Public ReadOnly Property REFID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEColumn
        End Get
    End Property

    Protected _REFID_VALUEColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEFICColumn
        End Get
    End Property

    Protected _REFID_VALUEFICColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEQMODEColumn
        End Get
    End Property

    Protected _REFID_VALUEQMODEColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Public ReadOnly Property REFID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEDBColumn
        End Get
    End Property

    Protected _REFID_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Wraps a table row in the typed row view. CType throws InvalidCastException when innerRow is
    ''' not a BIBLIMPOST07Row, so this view works only over rows of BIBLIMPOST07Table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BIBLIMPOST07RowView(Me, CType(innerRow, BIBLIMPOST07Table.BIBLIMPOST07Row))
    End Function

    ''' <summary>
    ''' Reports BIBLIMPOST07RowView, the type NewRow produces, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BIBLIMPOST07RowView)
        End Get
    End Property

    ''' <summary>
    ''' Main table, of TableKind Data. Each row's accessors use the first REFCONTEXT row and the
    ''' first REFID row whose REFPKEY equals that row's PKEY.
    ''' </summary>
    Class BIBLIMPOST07Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column here flagged IsPKey. InitRow fills it when a row is created, and
        ''' both child relations hang off it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        ''' <summary>
        ''' Parameterless form used by Clone. It adds the columns but creates no child tables and no
        ''' relations, so a table built with it alone has neither. Clone hands it to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BIBLIMPOST07")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order matters: columns first, then the child tables, then the relations, which name
        ''' PKEY in this table and REFPKEY in each child looked up by table name, and InitClass
        ''' last.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
            MyBase.New("BIBLIMPOST07", parentTable)

            AddColumns()

            CreateChildTables()

            ' Links this table's PKEY to REFCONTEXT.REFPKEY. This is the same pairing
            ' REFCONTEXT_Row searches on, so the relation and the accessor have to stay in step.
            CreateRelation("BIBLIMPOST07_REFCONTEXT", Columns.Column("PKEY"), Column("REFCONTEXT", "REFPKEY"), True)
            ' Same link for the REFID child, matching the lookup in REFID_Row.
            CreateRelation("BIBLIMPOST07_REFID", Columns.Column("PKEY"), Column("REFID", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh table with the protected constructor and lets the base InitClone populate
        ''' it. The result is typed as the base ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BIBLIMPOST07Table)
        End Function

        ''' <summary>
        ''' Registers the six columns. Both constructors call this first, before anything that looks
        ''' columns up by name.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)

        End Sub

        ''' <summary>
        ''' Creates the REFCONTEXT and REFID tables with Me as their parent. The constructor's
        ''' relations find these tables by name, so this has to run before CreateRelation. It is
        ''' Overridable, so a subclass that replaces it must still provide both names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim contextTable As New REFCONTEXTTable(Me)

            Dim idTable As New REFIDTable(Me)

        End Sub

        ''' <summary>
        ''' Picks the view constructor from parentRow. Nothing gives an unfiltered view over this
        ''' table. A BIBLIMPO row or row view, or a BIBLIMPOST07 row or row view, gives a view under
        ''' that parent through parentRelation. Any other type falls through to the base. For
        ''' example, a BIBLIMPORowView parent matches the second branch and never reaches the later
        ''' TypeOf tests.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BIBLIMPOST07View(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST07RowView Then
                Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOST07RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST07Table.BIBLIMPOST07Row Then
                Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOST07Table.BIBLIMPOST07Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Gives each new row a primary key at creation by copying its RowIdentifier into the key
        ''' column. Every row therefore has a PKEY before any child lookup uses it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Constructs the typed row and runs InitRow on it, so rows made here always start with a
        ''' key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BIBLIMPOST07Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BIBLIMPOST07Row)
            End Get
        End Property

        ''' <summary>
        ''' Data marks the main table; the two child tables report SubData.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Data
            End Get
        End Property

        ''' <summary>
        ''' Typed row. The plain properties read and write this table's columns, while REFCONTEXT
        ''' and REFID reach into the child tables through get-or-create accessors.
        ''' </summary>
        Class BIBLIMPOST07Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BIBLIMPOST07Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Changing PKEY after children exist means REFCONTEXT_Row and REFID_Row, which match
            ''' REFPKEY against this value, no longer find them. The next access then creates new
            ''' child rows.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, BIBLIMPOST07Table).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, BIBLIMPOST07Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, BIBLIMPOST07Table).USERDATZUIDBERColumn)
                End Get
                Set
                    [Set](CType(_container, BIBLIMPOST07Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, BIBLIMPOST07Table).USERDATAENIDBERColumn)
                End Get
                Set
                    [Set](CType(_container, BIBLIMPOST07Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BIBLIMPOST07Table).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, BIBLIMPOST07Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, BIBLIMPOST07Table).REFPKEYMAINColumn)
                End Get
                Set
                    [Set](CType(_container, BIBLIMPOST07Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, BIBLIMPOST07Table).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, BIBLIMPOST07Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create accessor. It searches the REFCONTEXT index on REFPKEY for this row's
            ''' PKEY and returns the first match; if there is none, it creates a row, links it and
            ''' adds it. Reading this property, or REFCONTEXT or REFCONTEXT_DESC, which use it, can
            ''' therefore add a row to the child table.
            ''' </summary>
            Public ReadOnly Property REFCONTEXT_Row As REFCONTEXTTable.REFCONTEXTRow
                Get
                    Dim result As REFCONTEXTTable.REFCONTEXTRow

                    Dim t = CType(GetSafeChildTableProperties("REFCONTEXT"), REFCONTEXTTable)

                    ' The index lookup can return several rows with the same REFPKEY; when more
                    ' than one matches, only l(0) is used.
                    Dim l = t.IndexContainer.GetIndex(CType(t.REFPKEYColumn, ModelColumn)) _
                            .Rows(PKEY)

                    If l.Count <> 0 Then
                        result = CType(l(0), REFCONTEXTTable.REFCONTEXTRow)
                    Else
                        ' NewRow runs REFCONTEXTTable.InitRow, which sets PKEY from RowIdentifier;
                        ' the next line replaces that key with a new GUID.
                        result = CType(t.NewRow, REFCONTEXTTable.REFCONTEXTRow)

                        ' Format "N" gives 32 hexadecimal digits with no hyphens.
                        result.PKEY = System.Guid.NewGuid().ToString("N")

                        ' Setting REFPKEY to this row's PKEY is what makes later lookups on the
                        ' REFPKEY index match the new child.
                        result.REFPKEY = PKEY

                        t.AddRow(result)
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' REFCONTEXT is the stored VALUEDB, the same value the row view shows under the
            ''' display name "REFCONTEXT".
            ''' </summary>
            Public Property REFCONTEXT As String
                Get
                    Return REFCONTEXT_Row.VALUEDB
                End Get
                Set
                    ' Writes only when Compare.String reports a difference. A change sets VALUEDB
                    ' and VALUE to the new value and clears VALUE1 and VALUE2. With VALUEDB "A",
                    ' setting "B" leaves VALUEDB and VALUE as "B" and VALUE1 and VALUE2 as
                    ' Nothing. Setting "A" again changes nothing and keeps VALUE1 and VALUE2.
                    With REFCONTEXT_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then

                            .VALUEDB = Value
                            .VALUE = Value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which the REFCONTEXT setter makes equal to VALUEDB; the two differ
            ''' only if VALUE is written some other way.
            ''' </summary>
            Public ReadOnly Property REFCONTEXT_DESC As String
                Get
                    Return REFCONTEXT_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create logic as REFCONTEXT_Row, against the REFID table: the first row
            ''' whose REFPKEY equals PKEY, otherwise a new row with a GUID key, linked to this row
            ''' and added.
            ''' </summary>
            Public ReadOnly Property REFID_Row As REFIDTable.REFIDRow
                Get
                    Dim result As REFIDTable.REFIDRow

                    Dim t = CType(GetSafeChildTableProperties("REFID"), REFIDTable)

                    Dim l = t.IndexContainer.GetIndex(CType(t.REFPKEYColumn, ModelColumn)) _
                            .Rows(PKEY)

                    If l.Count <> 0 Then
                        result = CType(l(0), REFIDTable.REFIDRow)
                    Else
                        result = CType(t.NewRow, REFIDTable.REFIDRow)

                        result.PKEY = System.Guid.NewGuid().ToString("N")

                        result.REFPKEY = PKEY

                        t.AddRow(result)
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Unlike REFCONTEXT, a change here touches only VALUEDB and VALUE, because REFIDTable
            ''' has no VALUE1 or VALUE2 columns.
            ''' </summary>
            Public Property REFID As String
                Get
                    Return REFID_Row.VALUEDB
                End Get
                Set
                    With REFID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then

                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, which the REFID setter keeps equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property REFID_DESC As String
                Get
                    Return REFID_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table, of TableKind SubData, whose rows belong to main rows through REFPKEY. It
    ''' carries the VALUE1 and VALUE2 columns that REFIDTable lacks.
    ''' </summary>
    Class REFCONTEXTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' For rows made by BIBLIMPOST07Row.REFCONTEXT_Row, PKEY is set twice: first from
        ''' RowIdentifier by InitRow, then replaced with a GUID.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' Holds the owning BIBLIMPOST07 row's PKEY; both the parent's relation and its index
        ''' lookup key on this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")

        ''' <summary>
        ''' Used by Clone; adds the columns without attaching a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("REFCONTEXT")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from BIBLIMPOST07Table.CreateChildTables with the parent table. "REFCONTEXT" here
        ''' is the name the parent's relation and the view's CreateColumns look up.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOST07Table)
            MyBase.New("REFCONTEXT", parentTable)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New REFCONTEXTTable)
        End Function

        ''' <summary>
        ''' The first eight columns match REFIDTable's; VALUE1 and VALUE2 come last.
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
            Columns.Add(VALUE2Column)
        End Sub

        ''' <summary>
        ''' Same key rule as the main table: a new row's PKEY starts as its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New REFCONTEXTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(REFCONTEXTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubData
            End Get
        End Property

        ''' <summary>
        ''' Typed row with one property per column. The parent row's REFCONTEXT setter writes
        ''' VALUEDB and VALUE together and resets VALUE1 and VALUE2.
        ''' </summary>
        Class REFCONTEXTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As REFCONTEXTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value that BIBLIMPOST07Row.REFCONTEXT returns and compares against before
            ''' writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Cleared to Nothing, together with VALUE2, whenever the parent's REFCONTEXT setter
            ''' changes VALUEDB.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUE1Column)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return [Get](CType(_container, REFCONTEXTTable).VALUE2Column)
                End Get
                Set
                    [Set](CType(_container, REFCONTEXTTable).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table like REFCONTEXTTable but without VALUE1 and VALUE2, which is why the view maps
    ''' five of its columns instead of seven.
    ''' </summary>
    Class REFIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            MyBase.New("REFID")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Built by BIBLIMPOST07Table.CreateChildTables. The base name "REFID" must match the
        ''' parent's CreateRelation call and the view's _tables lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOST07Table)
            MyBase.New("REFID", parentTable)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New REFIDTable)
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
        ''' Assigns the primary key from RowIdentifier; REFID_Row then overwrites it with a GUID
        ''' when it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New REFIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(REFIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubData
            End Get
        End Property

        ''' <summary>
        ''' Typed row over REFIDTable's eight columns; the parent's REFID setter writes VALUEDB and
        ''' VALUE together.
        ''' </summary>
        Class REFIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As REFIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, REFIDTable).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, REFIDTable).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, REFIDTable).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, REFIDTable).VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, REFIDTable).VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, REFIDTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value that BIBLIMPOST07Row.REFID returns, compares and writes.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, REFIDTable).VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, REFIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class BIBLIMPOST07RowView
        Inherits ModelRowView

        ''' <summary>
        ''' These properties read and write through the view columns built in CreateColumns.
        ''' DisplayName pairs each VALUE column with the _DESC label and each VALUEDB column with
        ''' the bare name, matching BIBLIMPOST07Row, where REFCONTEXT_DESC returns VALUE and
        ''' REFCONTEXT returns VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("REFCONTEXT_DESC")>
        Public Property REFCONTEXT_VALUE As String
            Get
                ' _container is cast to BIBLIMPOST07View, so these properties work only on row
                ' views whose container is that view, as NewRow produces them.
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFCONTEXT_VALUEFIC")>
        Public Property REFCONTEXT_VALUEFIC As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEFICColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFCONTEXT_VALUEQMODE")>
        Public Property REFCONTEXT_VALUEQMODE As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEQMODEColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")>
        Public Property REFCONTEXT_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as "REFCONTEXT". This setter calls [Set] on the view column rather than
        ''' BIBLIMPOST07Row.REFCONTEXT, so that property's extra steps of writing VALUE and clearing
        ''' VALUE1 and VALUE2 are not part of it.
        ''' </summary>
        <System.ComponentModel.DisplayName("REFCONTEXT")>
        Public Property REFCONTEXT_VALUEDB As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEDBColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUEDBColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFCONTEXT_VALUE1")>
        Public Property REFCONTEXT_VALUE1 As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUE1Column)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUE1Column, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFCONTEXT_VALUE2")>
        Public Property REFCONTEXT_VALUE2 As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUE2Column)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFCONTEXT_VALUE2Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as REFID_DESC; this is the same VALUE column that BIBLIMPOST07Row.REFID_DESC
        ''' returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("REFID_DESC")>
        Public Property REFID_VALUE As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFID_VALUEColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFID_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFID_VALUEFIC")>
        Public Property REFID_VALUEFIC As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFID_VALUEFICColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFID_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFID_VALUEQMODE")>
        Public Property REFID_VALUEQMODE As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFID_VALUEQMODEColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFID_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFID_VALUEINFOCONDPARAM")>
        Public Property REFID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFID_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFID_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as "REFID". Like REFCONTEXT_VALUEDB, this setter writes only the mapped
        ''' VALUEDB column through the view, not through BIBLIMPOST07Row.REFID.
        ''' </summary>
        <System.ComponentModel.DisplayName("REFID")>
        Public Property REFID_VALUEDB As String
            Get
                Return [Get](CType(_container, BIBLIMPOST07View).REFID_VALUEDBColumn)
            End Get
            Set
                [Set](CType(_container, BIBLIMPOST07View).REFID_VALUEDBColumn, Value)
            End Set
        End Property

    End Class

End Class
End Namespace
