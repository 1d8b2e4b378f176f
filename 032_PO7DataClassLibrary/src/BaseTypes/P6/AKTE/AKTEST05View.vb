' Defines a typed data model for AKTEST05 records and a flattened view over them. AKTEST05Table
' holds the main rows and, when built with an AKTE parent table, creates two child tables, HISTID
' and HISTUSID. Relations link each main row's PKEY to the REFPKEY of the child rows. AKTEST05Row
' reaches its first HISTID and HISTUSID child rows through lookup-or-create properties, so even
' reading them can add rows. AKTEST05View builds thirteen view columns, each wrapping one column
' of the three tables, and AKTEST05RowView gives typed access to them.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports System.ComponentModel

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST05View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column-Members"
        ''' <summary>
        ''' These view column fields stay Nothing until CreateColumns assigns them. Each wraps one
        ''' column of AKTEST05, HISTID or HISTUSID, and the read-only properties further down just
        ''' hand them out.
        ''' </summary>
        Protected _AKTEST05_HISTDTColumn As ModelColumn(Of Date, Date)
        Protected _AKTEST05_HISTINFOColumn As ModelColumn(Of String, String)
        Protected _HISTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _HISTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _HISTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _HISTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _HISTID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _HISTUSID_VALUEColumn As ModelColumn(Of String, String)
        Protected _HISTUSID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _HISTUSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _HISTUSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _HISTUSID_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE1 exists only in HISTUSID, so this field has no HISTID counterpart.
        ''' </summary>
        Protected _HISTUSID_VALUE1Column As ModelColumn(Of String, String)
#End Region


#Region "Constructors"
        ''' <summary>
        ''' Every constructor passes the same view name, AKTE_AKTEST05, and differs only in what the
        ''' view is rooted on: a whole AKTEST05Table here, or a parent row plus the relation leading
        ''' from it in the overloads below.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST05Table)
            MyBase.New("AKTE_AKTEST05", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads match the row types that AKTEST05Table.CreateView
        ''' recognises: an AKTE row view, a raw AKTE row, an AKTEST05 row view and a raw AKTEST05
        ''' row. Each forwards the row and relation unchanged to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST05RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST05Table.AKTEST05Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Builds one view column per mapped source column, named table prefix plus column name,
        ''' for example HISTID_VALUE over HISTID.VALUE. Each column is added to Me.Columns in the
        ''' same step it is assigned, so the view's column order follows this sequence. Only HISTDT
        ''' and HISTINFO of AKTEST05 are mapped; PKEY, REFPKEY, REFPKEYMAIN and IDX of every table
        ''' get no view column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables comes from the base view and is read by table name. The names must match
            ' those passed to the ModelTable constructors: AKTEST05, HISTID and HISTUSID.
            Dim xAKTEST05 As AKTEST05View.AKTEST05Table = _tables.Value("AKTEST05")
            Dim xHISTID As AKTEST05View.HISTIDTable = _tables.Value("HISTID")
            Dim xHISTUSID As AKTEST05View.HISTUSIDTable = _tables.Value("HISTUSID")
            ' HISTDT is the only Date column; its type arguments match the Date property on
            ' AKTEST05RowView.
            _AKTEST05_HISTDTColumn = New ModelColumn(Of Date, Date)("AKTEST05_HISTDT", xAKTEST05.HISTDTColumn)
            Me.Columns.Add(_AKTEST05_HISTDTColumn)
            _AKTEST05_HISTINFOColumn = New ModelColumn(Of String, String)("AKTEST05_HISTINFO", xAKTEST05.HISTINFOColumn)
            Me.Columns.Add(_AKTEST05_HISTINFOColumn)
            ' The five HISTID columns follow in the same order as HISTIDTable declares them,
            ' skipping PKEY, REFPKEY and IDX.
            _HISTID_VALUEColumn = New ModelColumn(Of String, String)("HISTID_VALUE", xHISTID.VALUEColumn)
            Me.Columns.Add(_HISTID_VALUEColumn)
            _HISTID_VALUEFICColumn = New ModelColumn(Of String, String)("HISTID_VALUEFIC", xHISTID.VALUEFICColumn)
            Me.Columns.Add(_HISTID_VALUEFICColumn)
            _HISTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("HISTID_VALUEQMODE", xHISTID.VALUEQMODEColumn)
            Me.Columns.Add(_HISTID_VALUEQMODEColumn)
            _HISTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HISTID_VALUEINFOCONDPARAM", xHISTID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_HISTID_VALUEINFOCONDPARAMColumn)
            _HISTID_VALUEDBColumn = New ModelColumn(Of String, String)("HISTID_VALUEDB", xHISTID.VALUEDBColumn)
            Me.Columns.Add(_HISTID_VALUEDBColumn)
            ' HISTUSID contributes the same five columns as HISTID plus VALUE1. That gives six
            ' columns from this table and thirteen view columns in all.
            _HISTUSID_VALUEColumn = New ModelColumn(Of String, String)("HISTUSID_VALUE", xHISTUSID.VALUEColumn)
            Me.Columns.Add(_HISTUSID_VALUEColumn)
            _HISTUSID_VALUEFICColumn = New ModelColumn(Of String, String)("HISTUSID_VALUEFIC", xHISTUSID.VALUEFICColumn)
            Me.Columns.Add(_HISTUSID_VALUEFICColumn)
            _HISTUSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("HISTUSID_VALUEQMODE", xHISTUSID.VALUEQMODEColumn)
            Me.Columns.Add(_HISTUSID_VALUEQMODEColumn)
            _HISTUSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HISTUSID_VALUEINFOCONDPARAM", xHISTUSID.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_HISTUSID_VALUEINFOCONDPARAMColumn)
            _HISTUSID_VALUEDBColumn = New ModelColumn(Of String, String)("HISTUSID_VALUEDB", xHISTUSID.VALUEDBColumn)
            Me.Columns.Add(_HISTUSID_VALUEDBColumn)
            _HISTUSID_VALUE1Column = New ModelColumn(Of String, String)("HISTUSID_VALUE1", xHISTUSID.VALUE1Column)
            Me.Columns.Add(_HISTUSID_VALUE1Column)
        End Sub

#Region "Column-Properties"
        ''' <summary>
        ''' Read-only accessors for the column fields; before CreateColumns has run they return
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property AKTEST05_HISTDTColumn() As ModelColumn(Of Date, Date)
            Get
                Return _AKTEST05_HISTDTColumn
            End Get
        End Property

        Public ReadOnly Property AKTEST05_HISTINFOColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEST05_HISTINFOColumn
            End Get
        End Property

        Public ReadOnly Property HISTID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property HISTID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property HISTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property HISTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property HISTID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property HISTUSID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTUSID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property HISTUSID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTUSID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property HISTUSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTUSID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property HISTUSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTUSID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property HISTUSID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _HISTUSID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property HISTUSID_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _HISTUSID_VALUE1Column
            End Get
        End Property

#End Region

#Region "Create Typed Row-View"
        ''' <summary>
        ''' Wraps an inner table row into the typed row view. The CType requires the inner row to be
        ''' an AKTEST05Row, so a HISTID or HISTUSID row passed here raises an InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST05RowView(Me, CType(innerRow, AKTEST05Table.AKTEST05Row))
        End Function

        ''' <summary>
        ''' Reports the row view class, matching what NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST05RowView)
            End Get
        End Property
#End Region

#Region "Table"
        ''' <summary>
        ''' Main table of the model. Only the constructor taking an AKTE parent also builds the
        ''' HISTID and HISTUSID child tables and the relations to them.
        ''' </summary>
        Public Class AKTEST05Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged as the primary key and is filled by InitRow for each new row.
            ''' REFPKEY and REFPKEYMAIN are plain string columns that no code here assigns for
            ''' AKTEST05 rows.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only column given 0 rather than Nothing as its second constructor
            ''' argument.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly HISTDTColumn As ModelColumn(Of Date)
            Public ReadOnly HISTINFOColumn As ModelColumn(Of String)

#Region "Constructors"
            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds and registers the columns but
            ''' creates neither child tables nor relations, so a table made this way has no HISTID
            ''' or HISTUSID of its own unless InitClone supplies them.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST05")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) : PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                HISTDTColumn = New ModelColumn(Of Date)("HISTDT", Nothing)
                HISTINFOColumn = New ModelColumn(Of String)("HISTINFO", Nothing)
                ' AddColumns must follow the field assignments, since it adds the ReadOnly fields
                ' to Me.Columns and would add Nothing if called first. InitClass runs last, once
                ' the column set is complete.
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Constructor for a table under an AKTE table. The steps run in a fixed order: columns
            ''' first, then child tables, then relations that address PKEY here and REFPKEY in each
            ''' child table by name, and InitClass last.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST05", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) : PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                HISTDTColumn = New ModelColumn(Of Date)("HISTDT", Nothing)
                HISTINFOColumn = New ModelColumn(Of String)("HISTINFO", Nothing)
                AddColumns()
                ' Both child tables must exist before the CreateRelation calls, which reach their
                ' REFPKEY columns through Me.Column with the child table's name.
                CreateChildTables()
                ' Links each AKTEST05 row's PKEY to the child rows whose REFPKEY holds the same
                ' value. AKTEST05Row.HISTID_Row and HISTUSID_Row depend on this pairing when they
                ' search the REFPKEY index.
                CreateRelation("AKTEST05_HISTID", Me.Columns.Column("PKEY"), Me.Column("HISTID", "REFPKEY"), True)
                CreateRelation("AKTEST05_HISTUSID", Me.Columns.Column("PKEY"), Me.Column("HISTUSID", "REFPKEY"), True)
                InitClass()
            End Sub


#End Region


            ''' <summary>
            ''' Builds a fresh table through the parameterless constructor and hands it to the base
            ''' InitClone, so the copy starts with the same six columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New AKTEST05Table())
            End Function

            ''' <summary>
            ''' Registers the six columns in declaration order. Both constructors call it right
            ''' after assigning the fields.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(HISTDTColumn)
                Me.Columns.Add(HISTINFOColumn)
            End Sub

            ''' <summary>
            ''' Creates the two child tables with this table as their parent. The instances are not
            ''' stored in a field here; CreateRelation and GetSafeChildTableProperties address them
            ''' by the names HISTID and HISTUSID. Because the method is Overridable, a subclass can
            ''' change which tables are built. The relations in the constructor still expect both
            ''' names to exist.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim t As ObroFen.Data.Specialized.ModelTable
                t = New HISTIDTable(Me)
                t = New HISTUSIDTable(Me)
            End Sub

#Region "Typed View"
            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow. With no parent row the
            ''' view covers this whole table and parentRelation is ignored. With one of the four
            ''' recognised row types it is rooted on that row and the given relation. Any other row
            ''' type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New AKTEST05View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST05View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST05View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05RowView Then
                    Return New AKTEST05View(CType(parentRow, AKTEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05Table.AKTEST05Row Then
                    Return New AKTEST05View(CType(parentRow, AKTEST05Table.AKTEST05Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
#End Region

#Region "Table Create Row"
            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so every row from NewRow has a
            ''' key before any caller sees it. PrimaryKeyColumn comes from the base table; PKEY is
            ''' the only column flagged IsPKey here.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow only creates and keys the row; nothing here adds it to the table. HISTID_Row
            ''' shows the full sequence: NewRow, then setting the fields, then AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST05Row(Me))
            End Function
#End Region

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AKTEST05Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as the main table; the two child tables report ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MainTable
                End Get
            End Property

#Region "InnerRow"
            ''' <summary>
            ''' Typed row of the main table. Each property casts _container to AKTEST05Table to
            ''' reach the column object, so the row must belong to an AKTEST05Table. The HISTID and
            ''' HISTUSID members reach into the child tables through the PKEY to REFPKEY link.
            ''' </summary>
            Public Class AKTEST05Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST05Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Plain column accessors: Get and Set go through the base row with the typed
                ''' column of the owning table.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEST05Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, AKTEST05Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEST05Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, AKTEST05Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEST05Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, AKTEST05Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(CType(_container, AKTEST05Table).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(CType(_container, AKTEST05Table).IDXColumn, value)
                    End Set
                End Property

                Public Property HISTDT() As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, AKTEST05Table).HISTDTColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(Of Date)(CType(_container, AKTEST05Table).HISTDTColumn, value)
                    End Set
                End Property

                Public Property HISTINFO() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEST05Table).HISTINFOColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, AKTEST05Table).HISTINFOColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Lookup-or-create for the HISTID child row. It searches the HISTID table's
                ''' REFPKEY index for rows matching this row's PKEY and returns the first hit. If
                ''' there is none, it creates a row through NewRow, replaces the RowIdentifier key
                ''' with a new GUID, points REFPKEY at this row and adds it, so a getter call can
                ''' change the child table. Example: a parent with PKEY P and no matching child gets
                ''' a new HISTID row with REFPKEY P.
                ''' </summary>
                Public ReadOnly Property HISTID_Row() As HISTIDTable.HISTIDRow
                    Get
                        Dim xchildtable As HISTIDTable = Me.GetSafeChildTableProperties("HISTID")
                        ' The index lookup takes an object array of key values; only PKEY is
                        ' supplied, for the single REFPKEY column. When several children share the
                        ' same REFPKEY, only xrows(0) is used.
                        Dim xrows As ModelRowCollection = xchildtable.IndexContainer.GetIndex(xchildtable.REFPKEYColumn).Rows(New Object() {Me.PKEY})
                        If xrows.Count <> 0 Then
                            Return xrows(0)
                        Else
                            Dim xrow As HISTIDTable.HISTIDRow
                            xrow = CType(xchildtable.NewRow, HISTIDTable.HISTIDRow)
                            ' Format N yields 32 hex digits with no hyphens. It overwrites the key
                            ' that InitRow placed in PKEY.
                            xrow.PKEY = System.Guid.NewGuid.ToString("N")
                            xrow.REFPKEY = Me.PKEY
                            ' Without AddRow the new row would be returned but never stored in the
                            ' child table, and each call would build a fresh one.
                            xchildtable.AddRow(xrow)
                            Return xrow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's VALUEDB as this row's HISTID. Reading goes through
                ''' HISTID_Row, so even a read creates the child row when it is missing.
                ''' </summary>
                Public Property HISTID() As String
                    Get
                        Return Me.HISTID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates HISTID_Row once, so the comparison and both writes act on
                        ' the same child row, found or created by that single call.
                        With Me.HISTID_Row()
                            ' Writes only when Compare.String reports a difference from the stored
                            ' VALUEDB. On a change VALUE is overwritten with the same raw value,
                            ' replacing any description held there. Example: VALUEDB X and VALUE
                            ' Xdesc; setting Y leaves both fields as Y, while setting X again
                            ' changes nothing and keeps Xdesc.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the child's VALUE, the field that the HISTID setter resets to the raw
                ''' value on every change. Like HISTID, it can add the child row.
                ''' </summary>
                Public ReadOnly Property HISTID_DESC() As String
                    Get
                        Return Me.HISTID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create pattern as HISTID_Row, applied to the HISTUSID table, with
                ''' its own GUID key and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property HISTUSID_Row() As HISTUSIDTable.HISTUSIDRow
                    Get
                        Dim xchildtable As HISTUSIDTable = Me.GetSafeChildTableProperties("HISTUSID")
                        Dim xrows As ModelRowCollection = xchildtable.IndexContainer.GetIndex(xchildtable.REFPKEYColumn).Rows(New Object() {Me.PKEY})
                        If xrows.Count <> 0 Then
                            Return xrows(0)
                        Else
                            Dim xrow As HISTUSIDTable.HISTUSIDRow
                            xrow = CType(xchildtable.NewRow, HISTUSIDTable.HISTUSIDRow)
                            xrow.PKEY = System.Guid.NewGuid.ToString("N")
                            xrow.REFPKEY = Me.PKEY
                            xchildtable.AddRow(xrow)
                            Return xrow
                        End If
                    End Get
                End Property

                Public Property HISTUSID() As String
                    Get
                        Return Me.HISTUSID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Works like the HISTID setter on a single HISTUSID_Row result, but a
                        ' change also clears VALUE1 to Nothing. Example: VALUEDB U1 with VALUE1
                        ' set; assigning U2 leaves VALUEDB and VALUE at U2 and VALUE1 at Nothing.
                        With Me.HISTUSID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads HISTUSID's VALUE; like the other HISTUSID accessors it goes through
                ''' HISTUSID_Row and may add the child row.
                ''' </summary>
                Public ReadOnly Property HISTUSID_DESC() As String
                    Get
                        Return Me.HISTUSID_Row.VALUE
                    End Get
                End Property
            End Class


#End Region

        End Class

        ''' <summary>
        ''' Child table under AKTEST05. Its REFPKEY is matched against the parent's PKEY by the
        ''' relation and by HISTID_Row. Its five value columns are exposed in the view with a
        ''' HISTID_ prefix.
        ''' </summary>
        Public Class HISTIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructors"
            ''' <summary>
            ''' Used by Clone; builds the same eight columns but has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HISTID")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) : PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Called from AKTEST05Table.CreateChildTables with the parent table. Unlike its
            ''' parent, this table builds no further child tables or relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST05Table)
                MyBase.New("HISTID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) : PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


#End Region


            ''' <summary>
            ''' Goes through the parameterless constructor, so no parent table is passed to the new
            ''' instance here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New HISTIDTable())
            End Function

            ''' <summary>
            ''' Registers all eight columns in declaration order. CreateColumns in the view follows
            ''' the same order for the five columns it maps.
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

#Region "Table Create Row"
            ''' <summary>
            ''' Keys each new row with RowIdentifier. HISTID_Row replaces that key with a GUID
            ''' before adding the row, so rows created there end up with GUID keys.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a keyed row that is not yet in the table; AddRow is a separate step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HISTIDRow(Me))
            End Function
#End Region

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(HISTIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as ChildTable, in contrast to MainTable for AKTEST05.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#Region "InnerRow"
            ''' <summary>
            ''' Typed row of HISTID. Every accessor casts _container to HISTIDTable, so the row must
            ''' live in that table.
            ''' </summary>
            Public Class HISTIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As HISTIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(CType(_container, HISTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(CType(_container, HISTIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the field read by AKTEST05Row.HISTID_DESC and mapped to the view column
                ''' displayed as HISTID_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the field that AKTEST05Row.HISTID reads and compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


#End Region

        End Class

        ''' <summary>
        ''' Child table under AKTEST05 with the same columns as HISTIDTable plus VALUE1, which the
        ''' parent's HISTUSID setter clears on each change.
        ''' </summary>
        Public Class HISTUSIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

#Region "Constructors"
            ''' <summary>
            ''' Parameterless form used by Clone; creates the nine columns without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HISTUSID")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) : PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Parent form called from CreateChildTables. Its column list must stay in step with
            ''' HISTUSIDRow and with the HISTUSID mappings in CreateColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST05Table)
                MyBase.New("HISTUSID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) : PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                AddColumns()
                InitClass()
            End Sub


#End Region


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New HISTUSIDTable())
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
            End Sub

#Region "Table Create Row"
            ''' <summary>
            ''' As in the other tables, the RowIdentifier key set here is replaced with a GUID when
            ''' HISTUSID_Row creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HISTUSIDRow(Me))
            End Function
#End Region

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(HISTUSIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#Region "InnerRow"
            ''' <summary>
            ''' Typed row of HISTUSID; accessors cast _container to HISTUSIDTable.
            ''' </summary>
            Public Class HISTUSIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As HISTUSIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(CType(_container, HISTUSIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(CType(_container, HISTUSIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Besides this setter and the view's HISTUSID_VALUE1 column, only the parent's
                ''' HISTUSID setter writes VALUE1, setting it to Nothing whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, HISTUSIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, HISTUSIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class


#End Region

        End Class
#End Region


#Region "RowView"
        Partial Public Class AKTEST05RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row view property reads or writes one view column through the owning view,
            ''' reached by casting _container to AKTEST05View. The property is declared as DateTime
            ''' while Set uses Date, which in Visual Basic is the same type.
            ''' </summary>
            <DisplayName("HISTDT")> _
            Public Property AKTEST05_HISTDT() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, AKTEST05View).AKTEST05_HISTDTColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of Date)(CType(_container, AKTEST05View).AKTEST05_HISTDTColumn, value)
                End Set
            End Property

            <DisplayName("HISTINFO")> _
            Public Property AKTEST05_HISTINFO() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).AKTEST05_HISTINFOColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).AKTEST05_HISTINFOColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayName shows HISTID_VALUE as HISTID_DESC, matching AKTEST05Row.HISTID_DESC,
            ''' which also reads VALUE.
            ''' </summary>
            <DisplayName("HISTID_DESC")> _
            Public Property HISTID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("HISTID_VALUEFIC")> _
            Public Property HISTID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("HISTID_VALUEQMODE")> _
            Public Property HISTID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("HISTID_VALUEINFOCONDPARAM")> _
            Public Property HISTID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as HISTID, the name the typed row uses for VALUEDB. A write here sets only
            ''' the VALUEDB column; unlike AKTEST05Row.HISTID, it does not copy the value into
            ''' VALUE.
            ''' </summary>
            <DisplayName("HISTID")> _
            Public Property HISTID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as HISTUSID_DESC, the same VALUE field that AKTEST05Row.HISTUSID_DESC
            ''' reads.
            ''' </summary>
            <DisplayName("HISTUSID_DESC")> _
            Public Property HISTUSID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("HISTUSID_VALUEFIC")> _
            Public Property HISTUSID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("HISTUSID_VALUEQMODE")> _
            Public Property HISTUSID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEQMODEColumn, value)
                End Set
            End Property


            <DisplayName("HISTUSID_VALUEINFOCONDPARAM")> _
            Public Property HISTUSID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as HISTUSID. A write here changes VALUEDB alone and leaves VALUE and
            ''' VALUE1 as they are, unlike the typed row's HISTUSID setter.
            ''' </summary>
            <DisplayName("HISTUSID")> _
            Public Property HISTUSID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Direct access to VALUE1; the DisplayName keeps the prefixed column name.
            ''' </summary>
            <DisplayName("HISTUSID_VALUE1")> _
            Public Property HISTUSID_VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, AKTEST05View).HISTUSID_VALUE1Column, value)
                End Set
            End Property
        End Class
#End Region


    End Class

End Namespace
