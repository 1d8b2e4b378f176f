' Builds a model view over COMUST02 rows, each of which owns child rows in two tables, REFCONTEXT
' and REFID, matched by the child's REFPKEY against the parent's PKEY. COMUST02Table adds its own
' columns, then the child tables, then one relation from PKEY to each child's REFPKEY.
' COMUST02View.CreateColumns later fetches those child tables by name and exposes five columns of
' each as view columns. COMUST02Row reaches its children through REFCONTEXT_Row and REFID_Row,
' which add a new child row when none matches, so even reading REFCONTEXT or REFID can add rows.
' COMUST02RowView reads and writes the view columns, and its display names pair VALUEDB with the
' plain name and VALUE with the _DESC name.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PO.COMU

    Partial Public Class COMUST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-level columns that project columns of the REFCONTEXT child table; each is assigned
        ''' only in CreateColumns, so its property returns Nothing until that has run.
        ''' </summary>
        Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Same projection for the REFID child table, built in the same CreateColumns pass right
        ''' after the REFCONTEXT group.
        ''' </summary>
        Protected _REFID_VALUEColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Table-level view. Every constructor passes the same name, "COMU_COMUST02", to the base
        ''' and differs only in what the view hangs from; CreateView below picks this one when it
        ''' gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As COMUST02Table)
            MyBase.New("COMU_COMUST02", mt)
        End Sub

        ''' <summary>
        ''' Views scoped to a parent row reached through a relation. These two accept either the
        ''' COMU row view or the raw COMU table row, so callers need not unwrap a row view first.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMUView.COMURowView, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As COMUView.COMUTable.COMURow, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same pair of overloads for a COMUST02 parent, as a row view or as a raw row; CreateView
        ''' chooses among all four by the runtime type of its parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMUST02RowView, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As COMUST02Table.COMUST02Row, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the view's columns from the child tables registered under "REFCONTEXT" and
        ''' "REFID". These names must match the ones COMUST02Table uses in CreateRelation and the
        ''' ones the row accessors use, or the lookup or the cast fails. Each new ModelColumn gets
        ''' its own view name, the child's source column, and Nothing for its last two arguments.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim ParentTable_REFCONTEXTTable As REFCONTEXTTable
            ' The CType cast throws InvalidCastException if the table stored under "REFCONTEXT" is
            ' not a REFCONTEXTTable; the same holds for REFID below.
            ParentTable_REFCONTEXTTable = CType(_tables.Value("REFCONTEXT"), REFCONTEXTTable)
            Dim ParentTable_REFIDTable As REFIDTable
            ParentTable_REFIDTable = CType(_tables.Value("REFID"), REFIDTable)

            ' Columns are added in a fixed order: the five REFCONTEXT projections first, then the
            ' five REFID ones. VALUE1 and VALUE2 of REFCONTEXT get no view column.
            _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", ParentTable_REFCONTEXTTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEColumn)
            _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", ParentTable_REFCONTEXTTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEFICColumn)
            _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", ParentTable_REFCONTEXTTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEQMODEColumn)
            _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", ParentTable_REFCONTEXTTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)
            _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", ParentTable_REFCONTEXTTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEDBColumn)

            _REFID_VALUEColumn = New ModelColumn(Of String, String)("REFID_VALUE", ParentTable_REFIDTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEColumn)
            _REFID_VALUEFICColumn = New ModelColumn(Of String, String)("REFID_VALUEFIC", ParentTable_REFIDTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEFICColumn)
            _REFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFID_VALUEQMODE", ParentTable_REFIDTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEQMODEColumn)
            _REFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFID_VALUEINFOCONDPARAM", ParentTable_REFIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)
            _REFID_VALUEDBColumn = New ModelColumn(Of String, String)("REFID_VALUEDB", ParentTable_REFIDTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors expose the protected fields, so COMUST02RowView can read and write
        ''' through them after casting its container to this view.
        ''' </summary>
        Public ReadOnly Property REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property REFID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a raw inner row in a COMUST02RowView bound to this view; the cast throws
        ''' InvalidCastException if the inner row is not a COMUST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMUST02RowView(Me, CType(innerRow, COMUST02Table.COMUST02Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, while the table-side RowType reports the
        ''' raw row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMUST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Raw table behind the view, with six own columns; its PKEY is the key that both child
        ''' tables point back to through REFPKEY.
        ''' </summary>
        Public Class COMUST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only PKEY is flagged IsPKey. IDX is the one Integer column and is created with 0
            ''' rather than Nothing as its second argument.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Used only by Clone here. It adds the columns but builds neither the child tables nor
            ''' the two relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMUST02")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. Own columns come first, then the child tables, then the
            ''' relations, because CreateRelation looks up REFPKEY in the child tables by name and
            ''' needs them to exist. InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMUView.COMUTable)
                MyBase.New("COMUST02", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation links this table's PKEY to the child's REFPKEY; both relations get
                ' True as their last argument.
                CreateRelation("COMUST02_REFCONTEXT", Me.Columns.Column("PKEY"), Me.Column("REFCONTEXT", "REFPKEY"), True)
                CreateRelation("COMUST02_REFID", Me.Columns.Column("PKEY"), Me.Column("REFID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts the copy from the protected parameterless constructor and hands it to
            ''' InitClone for the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMUST02Table)
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The new tables are stored in no field and are dropped as locals. They are
            ''' constructed with Me as parent and later reached only by name. The method is
            ''' Overridable, so an override must still provide tables under "REFCONTEXT" and
            ''' "REFID", or the relations and view columns fail.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim dummyREFCONTEXTTable As New REFCONTEXTTable(Me)
                Dim dummyREFIDTable As New REFIDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow. Nothing gives a
            ''' table-level view, the four known row kinds give parent-scoped views, and any other
            ''' row falls back to the base. For example, a COMUST02RowView parent selects the fourth
            ''' branch and yields a view nested under that row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New COMUST02View(Me)
                ElseIf TypeOf parentRow Is COMUView.COMURowView Then
                    Return New COMUST02View(CType(parentRow, COMUView.COMURowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUView.COMUTable.COMURow Then
                    Return New COMUST02View(CType(parentRow, COMUView.COMUTable.COMURow), parentRelation)
                ElseIf TypeOf parentRow Is COMUST02RowView Then
                    Return New COMUST02View(CType(parentRow, COMUST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST02Table.COMUST02Row Then
                    Return New COMUST02View(CType(parentRow, COMUST02Table.COMUST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Fills the primary key column with the row's RowIdentifier, so every new row has a
            ''' key before anything else is set; both child tables do the same.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here passes through InitRow, so callers receive it already keyed.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMUST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMUST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as the main table kind; the two child tables report PatMainstayDetail
            ''' instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PatMainstay
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to COMUST02Table and gets or sets the
            ''' matching column, so a row whose container is another table type throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class COMUST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As COMUST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is both this row's key and the value its children's REFPKEY must equal. If
                ''' it changes after children exist, REFCONTEXT_Row and REFID_Row no longer find the
                ''' old children and create new ones.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, COMUST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, COMUST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return MyBase.Get(CType(_container, COMUST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, COMUST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return MyBase.Get(CType(_container, COMUST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, COMUST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, COMUST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, COMUST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(CType(_container, COMUST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, COMUST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, COMUST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, COMUST02Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the REFCONTEXT child row whose REFPKEY equals this row's PKEY, creating
                ''' one if none exists. When several rows match, only the first is returned. Because
                ''' the missing case adds a row, merely reading this property, or REFCONTEXT or
                ''' REFCONTEXT_DESC, can change the child table.
                ''' </summary>
                Public ReadOnly Property REFCONTEXT_Row() As REFCONTEXTTable.REFCONTEXTRow
                    Get
                        Dim ct As REFCONTEXTTable = CType(GetSafeChildTableProperties("REFCONTEXT"), REFCONTEXTTable)
                        ' Asks for an index over REFPKEY alone; Rows(PKEY) gives the child rows
                        ' that match this row's key.
                        Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}).Rows(PKEY)
                        Dim result As REFCONTEXTTable.REFCONTEXTRow
                        ' Count is an Integer used as a condition: any nonzero count is True, and
                        ' zero takes the create branch.
                        If rows.Count Then
                            result = CType(rows(0), REFCONTEXTTable.REFCONTEXTRow)
                        Else
                            ' The new child gets a fresh Guid in "N" format (32 hex digits without
                            ' hyphens) as its PKEY and this row's PKEY as its REFPKEY, so the next
                            ' lookup finds it instead of adding another.
                            result = CType(ct.NewRow, REFCONTEXTTable.REFCONTEXTRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ct.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' The code value lives in the child's VALUEDB; the description lives in VALUE.
                ''' </summary>
                Public Property REFCONTEXT As String
                    Get
                        Return REFCONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With REFCONTEXT_Row
                            ' Writes only when Compare.String reports a difference, so assigning
                            ' the current value leaves VALUE, VALUE1 and VALUE2 untouched. On a
                            ' change, VALUE is reset to the raw value and VALUE1 and VALUE2 are
                            ' cleared. For example, setting "A" over "B" leaves VALUEDB and VALUE
                            ' both "A" and VALUE1 and VALUE2 Nothing.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which the REFCONTEXT setter overwrites with the code value; it
                ''' differs from REFCONTEXT only when VALUE has been written separately.
                ''' </summary>
                Public ReadOnly Property REFCONTEXT_DESC As String
                    Get
                        Return REFCONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as REFCONTEXT_Row, against the REFID child table;
                ''' reading it can add a row keyed by a new Guid.
                ''' </summary>
                Public ReadOnly Property REFID_Row() As REFIDTable.REFIDRow
                    Get
                        Dim ct As REFIDTable = CType(GetSafeChildTableProperties("REFID"), REFIDTable)
                        Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}).Rows(PKEY)
                        Dim result As REFIDTable.REFIDRow
                        If rows.Count Then
                            result = CType(rows(0), REFIDTable.REFIDRow)
                        Else
                            result = CType(ct.NewRow, REFIDTable.REFIDRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ct.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Mirrors REFCONTEXT, but REFIDTable has no VALUE1 or VALUE2, so a change sets
                ''' only VALUEDB and VALUE.
                ''' </summary>
                Public Property REFID As String
                    Get
                        Return REFID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With REFID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description side of REFID: the child's VALUE, which equals REFID after each
                ''' change unless it is written separately.
                ''' </summary>
                Public ReadOnly Property REFID_DESC As String
                    Get
                        Return REFID_Row.VALUE
                    End Get
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Child table of COMUST02Table. Each row refers to its parent through REFPKEY, and this
        ''' table carries VALUE1 and VALUE2 in addition to the columns REFIDTable has.
        ''' </summary>
        Public Class REFCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it gets no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("REFCONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from COMUST02Table.CreateChildTables with that table as the parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMUST02Table)
                MyBase.New("REFCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REFCONTEXTTable)
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
            End Sub

            ''' <summary>
            ''' Same keying as the parent table; REFCONTEXT_Row then sets PKEY explicitly to a Guid
            ''' after NewRow returns.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REFCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(REFCONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' Detail kind, shared with REFIDTable, as opposed to the parent's PatMainstay.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PatMainstayDetail
                End Get
            End Property

            ''' <summary>
            ''' Typed row over REFCONTEXTTable; every property casts _container to REFCONTEXTTable
            ''' before reading or writing its column.
            ''' </summary>
            Public Class REFCONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As REFCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, REFCONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds what the parent row exposes as REFCONTEXT, while VALUE holds what it
                ''' exposes as REFCONTEXT_DESC.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 and VALUE2 are cleared by the parent's REFCONTEXT setter whenever the
                ''' code value changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return MyBase.Get(CType(_container, REFCONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for REFID, laid out like REFCONTEXTTable but without VALUE1 and VALUE2; its
        ''' rows point to the parent through REFPKEY.
        ''' </summary>
        Public Class REFIDTable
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
                MyBase.New("REFID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from COMUST02Table.CreateChildTables with that table as the parent; the
            ''' parameterless overload above serves Clone.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMUST02Table)
                MyBase.New("REFID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REFIDTable)
            End Function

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

            ''' <summary>
            ''' Keys each new row from RowIdentifier, as the other two tables do.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REFIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(REFIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PatMainstayDetail
                End Get
            End Property

            ''' <summary>
            ''' Typed row over REFIDTable; every property casts _container to REFIDTable on each
            ''' access.
            ''' </summary>
            Public Class REFIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As REFIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, REFIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds what the parent row exposes as REFID; the parent's setter writes it
                ''' together with VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, REFIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, REFIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class COMUST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display names swap here: the VALUE projection shows as REFCONTEXT_DESC, matching
            ''' the COMUST02Row property of that name. Each accessor casts _container to
            ''' COMUST02View to reach its column.
            ''' </summary>
            <DisplayName("REFCONTEXT_DESC")>
            Public Property REFCONTEXT_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("REFCONTEXT_VALUEFIC")>
            Public Property REFCONTEXT_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("REFCONTEXT_VALUEQMODE")>
            Public Property REFCONTEXT_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")>
            Public Property REFCONTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as REFCONTEXT: the code value, the same column that COMUST02Row.REFCONTEXT
            ''' reads. Writing it here goes through Set on the view column, not through the
            ''' COMUST02Row setter.
            ''' </summary>
            <DisplayName("REFCONTEXT")>
            Public Property REFCONTEXT_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFCONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as REFID_DESC, pairing with COMUST02Row.REFID_DESC, which reads the same VALUE
            ''' column.
            ''' </summary>
            <DisplayName("REFID_DESC")>
            Public Property REFID_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("REFID_VALUEFIC")>
            Public Property REFID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("REFID_VALUEQMODE")>
            Public Property REFID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("REFID_VALUEINFOCONDPARAM")>
            Public Property REFID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as REFID: the code value, reached through the view column rather than through
            ''' COMUST02Row.REFID's setter.
            ''' </summary>
            <DisplayName("REFID")>
            Public Property REFID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, COMUST02View).REFID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, COMUST02View).REFID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
