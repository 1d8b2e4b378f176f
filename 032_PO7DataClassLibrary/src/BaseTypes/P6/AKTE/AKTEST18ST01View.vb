' Defines a model view over AKTEST18ST01 rows that flattens each row's single KLASSMRID detail row
' into five view columns. The nested AKTEST18ST01Table holds the key and index columns, builds a
' KLASSMRIDTable as its child, and relates the child's REFPKEY to its own PKEY. Row code reaches
' the detail row through KLASSMRID_Row, which looks it up by the REFPKEY index and creates and
' adds one when none is found, so even reading KLASSMRID or KLASSMRID_DESC can add a row.
' CreateView picks the view constructor from the parent row's runtime type, and the view's
' CreateColumns maps its own columns onto the child table's VALUE columns.
Imports ObroFen
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic
Imports System.ComponentModel

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST18ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        ''' <summary>
        ''' View columns filled in CreateColumns; each wraps the same-named column of the KLASSMRID
        ''' child table, so the view shows detail values as if they were fields of the main row.
        ''' </summary>
        Protected _KLASSMRID_VALUEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KLASSMRID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KLASSMRID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KLASSMRID_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructor, Initialization and Cloning"

        ''' <summary>
        ''' Top-level view over the whole table, with no parent row; every constructor passes the
        ''' same view name to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST18ST01Table)
            MyBase.New("AKTEST18_AKTEST18ST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors accept either a row view or a raw row, from either
        ''' AKTEST18 or AKTEST18ST01, and hand the relation to the base class to filter the rows
        ''' shown.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST18View.AKTEST18RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTEST18_AKTEST18ST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST18View.AKTEST18Table.AKTEST18Row, ByVal relation As ModelRelation)
            MyBase.New("AKTEST18_AKTEST18ST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST18ST01RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTEST18_AKTEST18ST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST18ST01Table.AKTEST18ST01Row, ByVal relation As ModelRelation)
            MyBase.New("AKTEST18_AKTEST18ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks the child table up by its name "KLASSMRID" and casts it, so it depends on
        ''' AKTEST18ST01Table having created that child in CreateChildTables. Each view column is
        ''' named with the KLASSMRID_ prefix plus the child column name, e.g. VALUEDB becomes
        ''' KLASSMRID_VALUEDB.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim TKLASSMRID As KLASSMRIDTable = _tables("KLASSMRID")
            _KLASSMRID_VALUEColumn = New ModelColumn(Of String, String)("KLASSMRID_VALUE", TKLASSMRID.VALUEColumn)
            Columns.Add(_KLASSMRID_VALUEColumn)
            _KLASSMRID_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSMRID_VALUEFIC", TKLASSMRID.VALUEFICColumn)
            Columns.Add(_KLASSMRID_VALUEFICColumn)
            _KLASSMRID_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSMRID_VALUEQMODE", TKLASSMRID.VALUEQMODEColumn)
            Columns.Add(_KLASSMRID_VALUEQMODEColumn)
            _KLASSMRID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRID_VALUEINFOCONDPARAM", TKLASSMRID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KLASSMRID_VALUEINFOCONDPARAMColumn)
            _KLASSMRID_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSMRID_VALUEDB", TKLASSMRID.VALUEDBColumn)
            Columns.Add(_KLASSMRID_VALUEDBColumn)
        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' Read-only accessors for the view columns; AKTEST18ST01RowView reads and writes through
        ''' them, so they are unset until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property KLASSMRID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property KLASSMRID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property KLASSMRID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property KLASSMRID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property KLASSMRID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KLASSMRID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "Methods & Functions"
        ''' <summary>
        ''' Wraps each inner row in an AKTEST18ST01RowView, which gives it the typed KLASSMRID_
        ''' properties; RowType below reports the same type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST18ST01RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST18ST01RowView)
            End Get
        End Property

#End Region

#Region "Table Class"

        ''' <summary>
        ''' Main table of this view: one row per AKTEST18ST01 record, keyed by PKEY, with REFPKEY,
        ''' REFPKEYMAIN and IDX kept as plain data columns here.
        ''' </summary>
        Public Class AKTEST18ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as the primary key; InitRow writes the row identifier into the primary key
            ''' column when a row is created.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' Used only by Clone; unlike the public constructor it adds the columns and calls
            ''' InitClass but creates no child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST18ST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters: the columns must exist before CreateRelation looks up PKEY, and
            ''' CreateChildTables must run before CreateRelation looks up the KLASSMRID table's
            ''' REFPKEY column by name.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST18View.AKTEST18Table)
                MyBase.New("AKTEST18ST01", parentTable)
                AddColumns()
                CreateChildTables()

                ' Links this table's PKEY to KLASSMRID.REFPKEY, which is the same pairing that
                ' KLASSMRID_Row uses when it finds or creates the detail row.
                CreateRelation("AKTEST18ST01_KLASSMRID", Columns.Column("PKEY"), Column("KLASSMRID", "REFPKEY"), True)

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST18ST01Table())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The new KLASSMRIDTable receives this table as its parent and is never stored in a
            ''' field; CreateColumns and KLASSMRID_Row later find it by the name "KLASSMRID".
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim TKLASSMRID As New KLASSMRIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow: Nothing gives a
            ''' top-level view, the four known row types give a child view filtered through
            ''' parentRelation, and any other type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New AKTEST18ST01View(Me)
                ElseIf TypeOf parentRow Is AKTEST18View.AKTEST18RowView Then
                    result = New AKTEST18ST01View(CType(parentRow, AKTEST18View.AKTEST18RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST18View.AKTEST18Table.AKTEST18Row Then
                    result = New AKTEST18ST01View(CType(parentRow, AKTEST18View.AKTEST18Table.AKTEST18Row), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST18ST01RowView Then
                    result = New AKTEST18ST01View(CType(parentRow, AKTEST18ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST18ST01Table.AKTEST18ST01Row Then
                    result = New AKTEST18ST01View(CType(parentRow, AKTEST18ST01Table.AKTEST18ST01Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' A new row's primary key starts as its RowIdentifier, so it has a key before any
            ''' caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST18ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST18ST01Row)
                End Get
            End Property
            ''' <summary>
            ''' Marks this as an extension table, whereas KLASSMRIDTable reports the detail kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return PatConstants.enumTableKind.P6DATA_EXTENSIONS
                End Get
            End Property

#Region "Row Class"

            ''' <summary>
            ''' Typed row; each property casts _container to AKTEST18ST01Table to reach the column
            ''' objects, so a row must belong to that table type or the cast throws.
            ''' </summary>
            Public Class AKTEST18ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST18ST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST18ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, AKTEST18ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST18ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, AKTEST18ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST18ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, AKTEST18ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, AKTEST18ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, AKTEST18ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the detail row whose REFPKEY equals this row's PKEY through the child
                ''' table's REFPKEY index and returns the first match. When there is none, it
                ''' creates a row with a new GUID key in "N" format (32 hex digits, no hyphens),
                ''' which replaces the identifier InitRow set, links it by REFPKEY, and adds it to
                ''' the child table. Repeated reads therefore return the same row, but the first
                ''' read changes the child table.
                ''' </summary>
                Public ReadOnly Property KLASSMRID_Row() As KLASSMRIDTable.KLASSMRIDRow
                    Get
                        Dim ChildTable As KLASSMRIDTable = Me.GetSafeChildTableProperties("KLASSMRID")
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As KLASSMRIDTable.KLASSMRIDRow
                        ' Count is an Integer, so any nonzero count converts to True and only zero
                        ' takes the create branch.
                        If rows.Count Then
                            result = rows(0)
                        Else
                            result = ChildTable.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ChildTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Returns VALUEDB, the stored value, while KLASSMRID_DESC returns VALUE; the view
                ''' shows these under the display names KLASSMRID and KLASSMRID_DESC.
                ''' </summary>
                Public Property KLASSMRID() As String
                    Get
                        Return Me.KLASSMRID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim TRow As KLASSMRIDTable.KLASSMRIDRow = Me.KLASSMRID_Row
                        ' Writes only when the comparison reports a difference, so setting the
                        ' value it already holds leaves both columns alone. When it does write,
                        ' VALUE is set to the same text as VALUEDB, so KLASSMRID_DESC then returns
                        ' that text until VALUE is changed elsewhere.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](TRow.VALUEDB, value) Then
                            TRow.VALUEDB = value
                            TRow.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property KLASSMRID_DESC() As String
                    Get
                        Return Me.KLASSMRID_Row.VALUE
                    End Get
                End Property

            End Class
#End Region

        End Class
#End Region

#Region "Child Tables"

        ''' <summary>
        ''' Detail table with one row per AKTEST18ST01 row, joined by REFPKEY, holding the value in
        ''' several forms (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB).
        ''' </summary>
        Public Class KLASSMRIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used only by Clone; it builds the same columns as the public constructor but is
            ''' given no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KLASSMRID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes the parent table but creates no relation here; the parent's constructor
            ''' creates the link to this table's REFPKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST18ST01Table)
                MyBase.New("KLASSMRID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor, the same approach AKTEST18ST01Table
            ''' takes.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KLASSMRIDTable())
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
            ''' Same rule as the parent table: a new row's primary key starts as its RowIdentifier.
            ''' KLASSMRID_Row then replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KLASSMRIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(KLASSMRIDRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports the detail kind of extension table, to set it apart from its parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return PatConstants.enumTableKind.P6DATA_EXTENSIONS_DETAIL
                End Get
            End Property

#Region "Row Class"

            ''' <summary>
            ''' Typed detail row; like AKTEST18ST01Row, each accessor casts _container to
            ''' KLASSMRIDTable to reach its column.
            ''' </summary>
            Public Class KLASSMRIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KLASSMRIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, KLASSMRIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value AKTEST18ST01Row.KLASSMRID reads and writes; that setter
                ''' copies the same value into VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, KLASSMRIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, KLASSMRIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

#End Region

#Region "RowView Class"

        Partial Public Class AKTEST18ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Display names line up with AKTEST18ST01Row: this column wraps VALUE, the same column
            ''' KLASSMRID_DESC returns, and KLASSMRID_VALUEDB below is shown as KLASSMRID. Each
            ''' accessor casts _container to AKTEST18ST01View, so the row view must belong to that
            ''' view type.
            ''' </summary>
            <DisplayName("KLASSMRID_DESC")>
            Public Property KLASSMRID_VALUE() As String
                Get
                    Return Me.Get(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("KLASSMRID_VALUEFIC")>
            Public Property KLASSMRID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("KLASSMRID_VALUEQMODE")>
            Public Property KLASSMRID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("KLASSMRID_VALUEINFOCONDPARAM")>
            Public Property KLASSMRID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writing here sets only the view's VALUEDB column; unlike the row-level KLASSMRID
            ''' setter, it does not also copy the value into VALUE.
            ''' </summary>
            <DisplayName("KLASSMRID")>
            Public Property KLASSMRID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, AKTEST18ST01View).KLASSMRID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
