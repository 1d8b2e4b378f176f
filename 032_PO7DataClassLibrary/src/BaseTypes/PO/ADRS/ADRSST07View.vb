' Defines a view over ADRSST07 rows that adds five string columns drawn from the KANWADRSID child
' table, along with the table and row types behind it. ADRSST07Table holds the ADRSST07 rows. When
' it is built under an ADRS table, it also builds three child tables (ADRSST07ST01, ADRSST07ST02,
' KANWADRSID) and links each one by its REFPKEY column to the parent's PKEY. Each ADRSST07Row
' looks up its children through the REFPKEY index, keyed on its own PKEY, and can create missing
' children on demand. ADRSST07View then maps each KANWADRSID column to a prefixed view column, and
' ADRSST07RowView reads and writes values through those view columns.
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView

Namespace BaseTypes.PO.ADRS
''' <summary>
''' Entität: ADRSST07
''' Tags: ADRSST07
''' </summary>
Partial Public Class ADRSST07View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns"

    ''' <summary>
    ''' Each view column wraps the matching column of the KANWADRSIDTable and is assigned in
    ''' CreateColumns, so these fields stay Nothing until that method has run.
    ''' </summary>
    Protected _KANWADRSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KANWADRSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KANWADRSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KANWADRSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KANWADRSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Builds the view over an ADRSST07 table; every constructor passes the same "ADRS_ADRSST07"
    ''' name to the base view.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST07Table)
        MyBase.New("ADRS_ADRSST07", mt)
    End Sub

    ''' <summary>
    ''' Builds the view from a parent row and the relation that leads to ADRSST07 rows; the four
    ''' overloads differ only in the parent row type they accept.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST07", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST07", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST07", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSST07Table.ADRSST07Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST07", parentRow, relation)
    End Sub

#End Region


    ''' <summary>
    ''' Create all columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' Fetches the KANWADRSID table registered under that key in _tables and casts it; a
        ' missing entry gives Nothing, and the column lookups below then fail.
        Dim KANWADRSID_Table As KANWADRSIDTable = CType(_tables("KANWADRSID"), KANWADRSIDTable)
        ' KANWADRSID
        _KANWADRSID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KANWADRSID_VALUE", KANWADRSID_Table.VALUEColumn)
        ' Registering the column with the base collection is what makes it visible to the view;
        ' the typed field alone only backs the property accessors.
        MyBase.Columns.Add(_KANWADRSID_VALUEColumn)
        _KANWADRSID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KANWADRSID_VALUEFIC", KANWADRSID_Table.VALUEFICColumn)
        MyBase.Columns.Add(_KANWADRSID_VALUEFICColumn)
        _KANWADRSID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KANWADRSID_VALUEQMODE", KANWADRSID_Table.VALUEQMODEColumn)
        MyBase.Columns.Add(_KANWADRSID_VALUEQMODEColumn)
        _KANWADRSID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KANWADRSID_VALUEINFOCONDPARAM", KANWADRSID_Table.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(_KANWADRSID_VALUEINFOCONDPARAMColumn)
        _KANWADRSID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KANWADRSID_VALUEDB", KANWADRSID_Table.VALUEDBColumn)
        MyBase.Columns.Add(_KANWADRSID_VALUEDBColumn)
    End Sub


#Region "Properties"


    Public ReadOnly Property KANWADRSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KANWADRSID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property KANWADRSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KANWADRSID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property KANWADRSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KANWADRSID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property KANWADRSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KANWADRSID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property KANWADRSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KANWADRSID_VALUEDBColumn
        End Get
    End Property
#End Region


    ''' <summary>
    ''' Creates a new view row for the given inner row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Wraps a table row in an ADRSST07RowView tied to this view; innerRow must be an
        ' ADRSST07Row, or DirectCast throws InvalidCastException.
        Return New ADRSST07RowView(Me, DirectCast(innerRow, ADRSST07Table.ADRSST07Row))
    End Function


    ''' <summary>
    ''' Returns the type of the view row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Reports ADRSST07RowView as the row type, which matches the objects NewRow creates.
            Return GetType(ADRSST07RowView)
        End Get
    End Property


#Region "Child Tables"

    ''' <summary>
    ''' Table of ADRSST07 rows with six columns, keyed by PKEY, and the parent of the ST01, ST02 and
    ''' KANWADRSID tables.
    ''' </summary>
    Public Class ADRSST07Table
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Creates a table instance.
        ''' </summary>
        Protected Sub New()
            ' The parameterless form adds columns but creates no child tables or relations; Clone
            ' uses it and then hands the instance to InitClone.
            MyBase.New("ADRSST07")

            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New("ADRSST07", parentTable)

            AddColumns()
            ' Child tables must exist before the relations below, because CreateRelation looks up
            ' their REFPKEY columns by table name.
            CreateChildTables()

            ' Each relation ties this table's PKEY to a child's REFPKEY; the row accessors further
            ' down rely on the same key pair when they query the REFPKEY index.
            MyBase.CreateRelation("ADRSST07_ADRSST07ST01", MyBase.Columns("PKEY"), MyBase.Column("ADRSST07ST01", "REFPKEY"), True)
            MyBase.CreateRelation("ADRSST07_ADRSST07ST02", MyBase.Columns("PKEY"), MyBase.Column("ADRSST07ST02", "REFPKEY"), True)
            MyBase.CreateRelation("ADRSST07_KANWADRSID", MyBase.Columns("PKEY"), MyBase.Column("KANWADRSID", "REFPKEY"), True)
            InitClass()
        End Sub


        ''' <summary>
        ''' Returns a clone of the table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Starts from the bare parameterless instance, so any child tables and relations in
            ' the clone come only from what InitClone copies.
            Return InitClone(New ADRSST07Table())
        End Function


#Region "Columns"

        ''' <summary>
        ''' PKEY is flagged as the primary key; InitRow seeds it through MyBase.PrimaryKeyColumn.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' IDX is the only integer column; the child-row accessors fill the equivalent column on
        ''' child rows with a zero-based position.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
#End Region


        ''' <summary>
        ''' Adds all columns to the table.
        ''' </summary>
        Protected Sub AddColumns()

            ' ADRSST07
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(USERDATZUIDBERColumn)
            MyBase.Columns.Add(USERDATAENIDBERColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(REFPKEYMAINColumn)
            MyBase.Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' Creates child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The locals are never used after construction; each child is created with Me as its
            ' parent, and the rows later reach it by name through GetSafeChildTableProperties.
            Dim st01Table As New ADRSST07ST01View.ADRSST07ST01Table(Me)
            Dim st02Table As New ADRSST07ST02View.ADRSST07ST02Table(Me)
            Dim idTable As New KANWADRSIDTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            ' With no parent row, the view covers the whole table and not a related subset.
            If (parentRow Is Nothing) Then
                Return New ADRSST07View(Me)
            Else
                ' Dispatches on the runtime type of parentRow to the matching typed constructor,
                ' so the view is bound to that row through parentRelation.
                If (TypeOf parentRow Is ADRSView.ADRSRowView) Then
                    Return New ADRSST07View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow) Then
                    Return New ADRSST07View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSST07RowView) Then
                    Return New ADRSST07View(DirectCast(parentRow, ADRSST07RowView), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSST07Table.ADRSST07Row) Then
                    Return New ADRSST07View(DirectCast(parentRow, ADRSST07Table.ADRSST07Row), parentRelation)
                Else
                    ' Any other parent row type is left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End If
        End Function


        ''' <summary>
        ''' Initializes a new row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Gives each new row a primary key taken from its RowIdentifier; callers may overwrite
            ' it, as the child-row accessors do with a GUID.
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a new row instance.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates the typed row and seeds its key but does not add it to the table; the caller
            ' must still call AddRow.
            Return InitRow(New ADRSST07Table.ADRSST07Row(Me))
        End Function


        ''' <summary>
        ''' Returns the type of the table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSST07Table.ADRSST07Row)
            End Get
        End Property


        ''' <summary>
        ''' Returns the kind of the table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' This table reports eDepositV02, while KANWADRSIDTable reports eConditionV02.
                Return PatConstants.enumTableKind.eDepositV02
            End Get
        End Property
        ''' <summary>
        ''' Typed row whose properties read and write cells through the column fields of its owning
        ''' ADRSST07Table.
        ''' </summary>
        Public Class ADRSST07Row
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As ADRSST07Table)
                MyBase.New(table)
            End Sub


#Region "Properties"


            Public Property PKEY() As String
                Get
                    ' Every accessor casts _container to ADRSST07Table to reach the column field,
                    ' so the row must belong to a table of that type.
                    Return MyBase.Get(CType(MyBase._container, ADRSST07Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, ADRSST07Table).PKEYColumn, value)
                End Set
            End Property


            Public Property USERDATZUIDBER() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, ADRSST07Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, ADRSST07Table).USERDATZUIDBERColumn, value)
                End Set
            End Property


            Public Property USERDATAENIDBER() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, ADRSST07Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, ADRSST07Table).USERDATAENIDBERColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, ADRSST07Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, ADRSST07Table).REFPKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEYMAIN() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, ADRSST07Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, ADRSST07Table).REFPKEYMAINColumn, value)
                End Set
            End Property


            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(CType(MyBase._container, ADRSST07Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(CType(MyBase._container, ADRSST07Table).IDXColumn, value)
                End Set
            End Property
#End Region

#Region "Row Access"

            ''' <summary>
            ''' Gets the ADRSST07ST01 rows referencing this ADRSST07 row.
            ''' </summary>
            Public Default ReadOnly Property ADRSST07ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row
                Get
                    ' Default indexer that returns the rowIndex-th ADRSST07ST01 child, picked from
                    ' the rows whose REFPKEY equals this row's PKEY.
                    Dim childTable As ADRSST07ST01View.ADRSST07ST01Table = CType(MyBase.GetSafeChildTableProperties("ADRSST07ST01"), ADRSST07ST01View.ADRSST07ST01Table)

                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim row As ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row
                    ' An index inside the current count returns the existing row, and nothing is
                    ' created.
                    If (rows.Count > rowIndex) Then
                        Return DirectCast(rows(rowIndex), ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row)

                    ElseIf (ensureRow) Then
                        ' Appends rows until the count passes rowIndex and returns the last one
                        ' added. The loop ends only because AddRow makes each new row show up in
                        ' the indexed collection held in rows. Example: with 1 existing child and
                        ' rowIndex 3, rows with IDX 1, 2 and 3 are added, and the row with IDX 3
                        ' is returned.
                        Do
                            row = DirectCast(childTable.NewRow(), ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row)
                            ' "N" format gives 32 hex digits without hyphens and replaces the
                            ' RowIdentifier key that NewRow set.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX takes the count before AddRow, so it equals the row's zero-based
                            ' position in the collection.
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop While (rows.Count <= rowIndex)
                        Return row
                    Else
                        ' Without ensureRow, an index past the end yields Nothing and the
                        ' collection is left unchanged.
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Gets all ADRSST07ST01 rows referencing this ADRSST07 row.
            ''' </summary>
            Public ReadOnly Property ADRSST07ST01_Rows() As System.Collections.Generic.IEnumerable(Of ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row)
                Get
                    Dim childTable As ADRSST07ST01View.ADRSST07ST01Table = CType(MyBase.GetSafeChildTableProperties("ADRSST07ST01"), ADRSST07ST01View.ADRSST07ST01Table)
                    ' Returns every indexed child for this PKEY and never creates rows; the result
                    ' is empty when there are none.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gets the ADRSST07ST02 rows referencing this ADRSST07 row.
            ''' </summary>
            Public ReadOnly Property ADRSST07ST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row
                Get
                    ' Same lookup-or-append logic as ADRSST07ST01_Row, applied to the ADRSST07ST02
                    ' child table.
                    Dim childTable As ADRSST07ST02View.ADRSST07ST02Table = CType(MyBase.GetSafeChildTableProperties("ADRSST07ST02"), ADRSST07ST02View.ADRSST07ST02Table)

                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim row As ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row
                    If (rows.Count > rowIndex) Then
                        Return DirectCast(rows(rowIndex), ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row)

                    ElseIf (ensureRow) Then
                        Do
                            row = DirectCast(childTable.NewRow(), ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop While (rows.Count <= rowIndex)
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Gets all ADRSST07ST02 rows referencing this ADRSST07 row.
            ''' </summary>
            Public ReadOnly Property ADRSST07ST02_Rows() As System.Collections.Generic.IEnumerable(Of ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row)
                Get
                    Dim childTable As ADRSST07ST02View.ADRSST07ST02Table = CType(MyBase.GetSafeChildTableProperties("ADRSST07ST02"), ADRSST07ST02View.ADRSST07ST02Table)
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row)()
                End Get
            End Property
            ''' <summary>
            ''' Gets the first KANWADRSID row referencing this ADRSST07 row.
            ''' This will create a new row, if no row exists.
            ''' </summary>
            Public ReadOnly Property KANWADRSID_Row() As KANWADRSIDTable.KANWADRSIDRow
                Get
                    ' Returns only the first matching KANWADRSID row; any further rows with the
                    ' same REFPKEY are ignored here.
                    Dim childTable As KANWADRSIDTable = CType(MyBase.GetSafeChildTableProperties("KANWADRSID"), KANWADRSIDTable)

                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), KANWADRSIDTable.KANWADRSIDRow)
                    Else
                        Dim result As KANWADRSIDTable.KANWADRSIDRow = DirectCast(childTable.NewRow(), KANWADRSIDTable.KANWADRSIDRow)
                        ' A row created here gets a GUID key and the parent link, but IDX is never
                        ' set.
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        childTable.AddRow(result)
                        Return result
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Even a read goes through KANWADRSID_Row, so reading this property on a row without a
            ''' KANWADRSID child adds one to the child table.
            ''' </summary>
            Public Property KANWADRSID() As String
                Get
                    Return KANWADRSID_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    With KANWADRSID_Row
                        ' When Compare.String reports the stored VALUEDB and the new value as
                        ' matching, nothing is written.
                        If ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, Value) Then Exit Property
                        .VALUEDB = Value
                        ' VALUE is overwritten with the same value, so after this setter
                        ' KANWADRSID_DESC equals KANWADRSID until VALUE is changed elsewhere.
                        .VALUE = Value
                    End With
                End Set
            End Property

            Public ReadOnly Property KANWADRSID_DESC() As String
                Get
                    ' Returns the VALUE column, while KANWADRSID returns VALUEDB; like KANWADRSID,
                    ' this read creates the child row if it is missing.
                    Return KANWADRSID_Row.VALUE
                End Get
            End Property

#End Region

        End Class


    End Class


    ''' <summary>
    ''' "KANWADRSID" Tabelle
    ''' </summary>
    Public Class KANWADRSIDTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Creates a table instance.
        ''' </summary>
        Protected Sub New()
            ' Used only by Clone; it adds the columns but attaches the table to no parent.
            MyBase.New("KANWADRSID")

            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Attaches this table under an ADRSST07Table; unlike its parent, this table creates no
        ''' children or relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSST07Table)
            MyBase.New("KANWADRSID", parentTable)

            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' Returns a clone of the table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds the clone from a parentless instance and lets InitClone copy the rest.
            Return InitClone(New KANWADRSIDTable())
        End Function


#Region "Columns"

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning ADRSST07 row; the parent's REFPKEY index lookups
        ''' match on it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        ''' <summary>
        ''' VALUEDB and VALUE are kept separately; only the parent row's KANWADRSID setter writes
        ''' both together.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
#End Region


        ''' <summary>
        ''' Adds all columns to the table.
        ''' </summary>
        Protected Sub AddColumns()

            ' KANWADRSID
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' Initializes a new row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Seeds the primary key from RowIdentifier; KANWADRSID_Row then replaces it with a
            ' GUID.
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a new row instance.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Returns a keyed row that is not yet in the table; AddRow must follow.
            Return InitRow(New KANWADRSIDTable.KANWADRSIDRow(Me))
        End Function


        ''' <summary>
        ''' Returns the type of the table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KANWADRSIDTable.KANWADRSIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns the kind of the table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Reports eConditionV02, which differs from the parent table's eDepositV02.
                Return PatConstants.enumTableKind.eConditionV02
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose accessors cast _container to KANWADRSIDTable to reach that table's
        ''' column fields.
        ''' </summary>
        Public Class KANWADRSIDRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As KANWADRSIDTable)
                MyBase.New(table)
            End Sub


#Region "Properties"

            Public Property PKEY() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).IDXColumn, value)
                End Set
            End Property


            Public Property VALUE() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(CType(MyBase._container, KANWADRSIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(MyBase._container, KANWADRSIDTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class

#End Region

    Partial Public Class ADRSST07RowView
        Inherits ObroFen.Data.ModelRowView


#Region "Properties"


        ''' <summary>
        ''' The display name pairs this VALUE column with the row's KANWADRSID_DESC, which also
        ''' reads VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWADRSID_DESC")>
        Public Property KANWADRSID_VALUE() As String
            Get
                ' The cast requires the row view to belong to an ADRSST07View; that view's NewRow
                ' creates row views in this way.
                Return Me.Get(CType(_container, ADRSST07View).KANWADRSID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, ADRSST07View).KANWADRSID_VALUEColumn, value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("KANWADRSID_VALUEFIC")>
        Public Property KANWADRSID_VALUEFIC() As String
            Get
                Return Me.Get(CType(_container, ADRSST07View).KANWADRSID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, ADRSST07View).KANWADRSID_VALUEFICColumn, value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("KANWADRSID_VALUEQMODE")>
        Public Property KANWADRSID_VALUEQMODE() As String
            Get
                Return Me.Get(CType(_container, ADRSST07View).KANWADRSID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, ADRSST07View).KANWADRSID_VALUEQMODEColumn, value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("KANWADRSID_VALUEINFOCONDPARAM")>
        Public Property KANWADRSID_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(_container, ADRSST07View).KANWADRSID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, ADRSST07View).KANWADRSID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' The display name "KANWADRSID" matches the row property that reads VALUEDB, which is the
        ''' column this property exposes.
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWADRSID")>
        Public Property KANWADRSID_VALUEDB() As String
            Get
                Return Me.Get(CType(_container, ADRSST07View).KANWADRSID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, ADRSST07View).KANWADRSID_VALUEDBColumn, value)
            End Set
        End Property
#End Region

    End Class


End Class
End Namespace
