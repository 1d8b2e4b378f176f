' Models STPJ records as a root table with five columns, five child tables, and a view layer that
' shows the root columns under STPJ_-prefixed names. Building an STPJTable from a document adds
' its columns first, then constructs its child tables, then creates relations joining each child's
' REFPKEY to the root's PKEY. STPJRow reaches its children through a REFPKEY index keyed by its
' own PKEY. It can append missing STPJST children on request, and it creates the two user-data
' child rows whenever they are read and absent. STPJView wraps each table row in an STPJRowView,
' whose properties read and write through the view's columns.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.PI.STPJ
Partial Public Class STPJView
    Inherits Specialized.ModelView

    ''' <summary>
    ''' Builds a new STPJTable bound to the document and passes it to the table constructor, so the
    ''' view and its table come into being together.
    ''' </summary>
    Public Sub New(ByVal document As STPJDocument)
        Me.New(New STPJTable(document))
    End Sub

    ''' <summary>
    ''' The name "STPJ" given to the base is the same key that CreateColumns reads from _tables, so
    ''' the two strings must change together.
    ''' </summary>
    Public Sub New(ByVal mt As STPJTable)
        MyBase.New("STPJ", mt)
    End Sub

    ''' <summary>
    ''' Hands the parent row view and relation to the base. This constructor and the next differ
    ''' only in whether the parent is a row view or a raw STPJRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As STPJRowView, ByVal relation As ModelRelation)
        MyBase.New("STPJ", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STPJTable.STPJRow, ByVal relation As ModelRelation)
        MyBase.New("STPJ", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds one view column per table column, each named with an STPJ_ prefix and wrapping the
    ''' matching STPJTable column. They are added in alphabetical order (BEZEICHNUNG, PATTERN,
    ''' PJEND, PJSTART, PKEY), not in the table's order (PKEY, BEZEICHNUNG, PATTERN, PJSTART,
    ''' PJEND). Code that walks Columns by position therefore sees a different sequence in the view
    ''' than in the table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' DirectCast throws InvalidCastException if the entry stored under "STPJ" is not an
        ' STPJTable.
        Dim t As STPJTable = DirectCast(_tables.Value("STPJ"), STPJTable)
        _STPJ_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("STPJ_BEZEICHNUNG", t.BEZEICHNUNGColumn)
        Columns.Add(_STPJ_BEZEICHNUNGColumn)
        _STPJ_PATTERNColumn = New ModelColumn(Of Int16, Int16)("STPJ_PATTERN", t.PATTERNColumn)
        Columns.Add(_STPJ_PATTERNColumn)
        _STPJ_PJENDColumn = New ModelColumn(Of Date, Date)("STPJ_PJEND", t.PJENDColumn)
        Columns.Add(_STPJ_PJENDColumn)
        _STPJ_PJSTARTColumn = New ModelColumn(Of Date, Date)("STPJ_PJSTART", t.PJSTARTColumn)
        Columns.Add(_STPJ_PJSTARTColumn)
        _STPJ_PKEYColumn = New ModelColumn(Of String, String)("STPJ_PKEY", t.PKEYColumn)
        Columns.Add(_STPJ_PKEYColumn)
    End Sub

#Region "Generated Properties - ModelView"

    ''' <summary>
    ''' Assigned only in CreateColumns, so this field and the property below stay Nothing until that
    ''' method has run.
    ''' </summary>
    Protected _STPJ_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STPJ_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _STPJ_BEZEICHNUNGColumn
        End Get
    End Property
    Protected _STPJ_PATTERNColumn As ModelColumn(Of Int16, Int16)
    Public ReadOnly Property STPJ_PATTERNColumn As ModelColumn(Of Int16, Int16)
        Get
            Return _STPJ_PATTERNColumn
        End Get
    End Property
    Protected _STPJ_PJENDColumn As ModelColumn(Of Date, Date)
    Public ReadOnly Property STPJ_PJENDColumn As ModelColumn(Of Date, Date)
        Get
            Return _STPJ_PJENDColumn
        End Get
    End Property
    Protected _STPJ_PJSTARTColumn As ModelColumn(Of Date, Date)
    Public ReadOnly Property STPJ_PJSTARTColumn As ModelColumn(Of Date, Date)
        Get
            Return _STPJ_PJSTARTColumn
        End Get
    End Property
    ''' <summary>
    ''' Wraps the table's primary-key column, the same column that STPJRow.PKEY and every child
    ''' lookup read.
    ''' </summary>
    Protected _STPJ_PKEYColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STPJ_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _STPJ_PKEYColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Receives a row from the underlying table; the DirectCast requires an STPJRow. The wrapper
    ''' gets Me because STPJRowView properties cast _container to STPJView to find their columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New STPJRowView(Me, DirectCast(innerRow, STPJTable.STPJRow))
    End Function

    ''' <summary>
    ''' Must name the same wrapper type that NewRow creates, so change the two together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(STPJRowView)
        End Get
    End Property

    ''' <summary>
    ''' Root table of the hierarchy. Its column fields use inline initializers, so they already
    ''' exist when either constructor calls AddColumns. The child tables below instead assign their
    ''' ReadOnly column fields inside each constructor.
    ''' </summary>
    Public Class STPJTable
        Inherits Specialized.ModelTable

#Region "Generated Properties - ModelTable"

        ''' <summary>
        ''' The only column flagged IsPKey. InitRow seeds it on new rows, and every relation built
        ''' in the constructor starts from it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
        Public ReadOnly PATTERNColumn As ModelColumn(Of Int16) = New ModelColumn(Of Int16)("PATTERN")
        Public ReadOnly PJSTARTColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("PJSTART")
        Public ReadOnly PJENDColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("PJEND")

#End Region

        ''' <summary>
        ''' Bare constructor used by Clone. It adds the columns and calls InitClass but builds no
        ''' child tables or relations itself; anything else a clone carries comes from InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STPJ")

            AddColumns()


            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters here. The columns must exist before Columns.Column("PKEY") is read. The
        ''' child tables must be constructed before CreateRelation resolves their REFPKEY columns by
        ''' table name through Column(...). InitClass runs last, once the structure is complete.
        ''' </summary>
        Public Sub New(document As STPJDocument)
            MyBase.New("STPJ", document)

            AddColumns()

            CreateChildTables()

            ' Each relation links this table's PKEY to one child's REFPKEY, under the name STPJ_
            ' followed by the child name. These links match the REFPKEY index lookups that the
            ' STPJRow child accessors perform.
            CreateRelation("STPJ_STPJST01", Columns.Column("PKEY"), Column("STPJST01", "REFPKEY"), True)
            CreateRelation("STPJ_STPJST02", Columns.Column("PKEY"), Column("STPJST02", "REFPKEY"), True)
            CreateRelation("STPJ_STPJST03", Columns.Column("PKEY"), Column("STPJST03", "REFPKEY"), True)
            CreateRelation("STPJ_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("STPJ_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new table from the protected constructor, completed by InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return InitClone(New STPJTable())
        End Function


        ''' <summary>
        ''' Shared by both constructors; the order of these calls is the table's column order.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(PATTERNColumn)
            Columns.Add(PJSTARTColumn)
            Columns.Add(PJENDColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can build a different set of children. Each child table
        ''' receives Me as its parent. The locals are never read afterward, so the tables stay
        ''' reachable only through what their constructors do with the parent, and the relations
        ''' then find them by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim st01Table As New STPJST01View.STPJST01Table(Me)
            Dim st02Table As New STPJST02View.STPJST02Table(Me)
            Dim st03Table As New STPJST03View.STPJST03Table(Me)
            Dim zuidberTable As New USERDATZUIDBERTable(Me)
            Dim aenidberTable As New USERDATAENIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored: the result always covers this whole table, even when a
        ''' relation and parent row are supplied.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            Return New STPJView(Me)
        End Function

        ''' <summary>
        ''' Root rows start with the base class's initialPrimaryKeyValue as key. The user-data child
        ''' tables use each row's RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes the row but does not add it to the table; the child accessors
        ''' below show the pattern of calling AddRow after NewRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New STPJRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STPJRow)
            End Get
        End Property

        ''' <summary>
        ''' Root kind; both user-data tables in this file report Child.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Root
            End Get
        End Property

        ''' <summary>
        ''' Typed row for STPJTable. Every property reaches its column by casting _container to
        ''' STPJTable, so a row that belongs to another table throws InvalidCastException on any
        ''' access.
        ''' </summary>
        Public Class STPJRow
            Inherits ModelRow

            Public Sub New(ByVal table As STPJTable)
                MyBase.New(table)
            End Sub

#Region "Generated Properties - ModelRow"

            ''' <summary>
            ''' The child accessors search each child's REFPKEY index for this value. Changing PKEY
            ''' therefore hides existing children from those accessors unless their REFPKEY is
            ''' changed as well.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STPJTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, STPJTable).PKEYColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STPJTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, STPJTable).BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Stored as Int16, so values are limited to -32768 through 32767.
            ''' </summary>
            Public Property PATTERN As Int16
                Get
                    Return Me.Get(Of Int16)(DirectCast(_container, STPJTable).PATTERNColumn)
                End Get
                Set(value As Int16)
                    Me.Set(Of Int16)(DirectCast(_container, STPJTable).PATTERNColumn, value)
                End Set
            End Property
            Public Property PJSTART As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, STPJTable).PJSTARTColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(DirectCast(_container, STPJTable).PJSTARTColumn, value)
                End Set
            End Property
            Public Property PJEND As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, STPJTable).PJENDColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(DirectCast(_container, STPJTable).PJENDColumn, value)
                End Set
            End Property

#End Region

            ''' <summary>
            ''' Default indexed property, so row(i) and row(i, True) address STPJST01 children. It
            ''' returns the child at position rowIndex among the rows whose REFPKEY equals this
            ''' row's PKEY, in the order the index yields them. A missing position gives Nothing
            ''' unless ensureRow is True; then rows are appended until that position exists.
            ''' </summary>
            Default Public Overloads ReadOnly Property STPJST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As STPJST01View.STPJST01Table.STPJST01Row
                Get
                    Dim table As STPJST01View.STPJST01Table = DirectCast(GetSafeChildTableProperties("STPJST01"), STPJST01View.STPJST01Table)
                    ' The branches below treat the result as a collection that may be empty; an
                    ' empty result takes the ensureRow or Nothing path.
                    Dim rows As Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As STPJST01View.STPJST01Table.STPJST01Row
                    If rows.Count > rowIndex Then
                        row = DirectCast(rows(rowIndex), STPJST01View.STPJST01Table.STPJST01Row)
                    ElseIf ensureRow Then
                        ' Appends children one at a time. Each gets a fresh key, this row's PKEY
                        ' as REFPKEY, and an IDX equal to the count before it is added, so IDX
                        ' matches its position. Example: with two children (IDX 0 and 1) and
                        ' rowIndex 4, rows with IDX 2, 3 and 4 are added and the IDX 4 row is
                        ' returned. The exit test rereads rows.Count, so the loop ends only if
                        ' AddRow makes each new row appear in this same collection.
                        Do
                            row = DirectCast(table.NewRow, STPJST01View.STPJST01Table.STPJST01Row)
                            ' Guid format "N" yields 32 hexadecimal digits with no hyphens, and it
                            ' replaces any key that NewRow assigned.
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            table.AddRow(row)
                        Loop Until rows.Count > rowIndex
                    Else
                        ' Without ensureRow, a missing position yields Nothing, so callers must
                        ' check the result before using it.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Every STPJST01 child of this row, read from the REFPKEY index. Unlike the indexed
            ''' accessor, this property never creates rows.
            ''' </summary>
            Public ReadOnly Property STPJST01_Rows As IEnumerable(Of STPJST01View.STPJST01Table.STPJST01Row)
                Get
                    Dim table As STPJST01View.STPJST01Table = DirectCast(GetSafeChildTableProperties("STPJST01"), STPJST01View.STPJST01Table)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of STPJST01View.STPJST01Table.STPJST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Same lookup-or-append logic as STPJST01_Row, applied to STPJST02 children. This one
            ''' is not the default property, so it must be called by name.
            ''' </summary>
            Public Overloads ReadOnly Property STPJST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As STPJST02View.STPJST02Table.STPJST02Row
                Get
                    Dim table As STPJST02View.STPJST02Table = DirectCast(GetSafeChildTableProperties("STPJST02"), STPJST02View.STPJST02Table)
                    Dim rows As Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As STPJST02View.STPJST02Table.STPJST02Row
                    If rows.Count > rowIndex Then
                        row = DirectCast(rows(rowIndex), STPJST02View.STPJST02Table.STPJST02Row)
                    ElseIf ensureRow Then
                        Do
                            row = DirectCast(table.NewRow, STPJST02View.STPJST02Table.STPJST02Row)
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            table.AddRow(row)
                        Loop Until rows.Count > rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Reads STPJST02 children from the REFPKEY index without creating any.
            ''' </summary>
            Public ReadOnly Property STPJST02_Rows As IEnumerable(Of STPJST02View.STPJST02Table.STPJST02Row)
                Get
                    Dim table As STPJST02View.STPJST02Table = DirectCast(GetSafeChildTableProperties("STPJST02"), STPJST02View.STPJST02Table)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of STPJST02View.STPJST02Table.STPJST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Same lookup-or-append logic as STPJST01_Row, applied to STPJST03 children, and
            ''' likewise called by name.
            ''' </summary>
            Public Overloads ReadOnly Property STPJST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As STPJST03View.STPJST03Table.STPJST03Row
                Get
                    Dim table As STPJST03View.STPJST03Table = DirectCast(GetSafeChildTableProperties("STPJST03"), STPJST03View.STPJST03Table)
                    Dim rows As Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As STPJST03View.STPJST03Table.STPJST03Row
                    If rows.Count > rowIndex Then
                        row = DirectCast(rows(rowIndex), STPJST03View.STPJST03Table.STPJST03Row)
                    ElseIf ensureRow Then
                        Do
                            row = DirectCast(table.NewRow, STPJST03View.STPJST03Table.STPJST03Row)
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            table.AddRow(row)
                        Loop Until rows.Count > rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Reads STPJST03 children from the REFPKEY index without creating any.
            ''' </summary>
            Public ReadOnly Property STPJST03_Rows As IEnumerable(Of STPJST03View.STPJST03Table.STPJST03Row)
                Get
                    Dim table As STPJST03View.STPJST03Table = DirectCast(GetSafeChildTableProperties("STPJST03"), STPJST03View.STPJST03Table)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of STPJST03View.STPJST03Table.STPJST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns the single USERDATZUIDBER child, creating and adding one when none exists,
            ''' so even a read can add a row. When several rows share this PKEY, only the first one
            ''' is used. A created row gets a GUID key and this row's PKEY as REFPKEY, but its IDX
            ''' is left at whatever NewRow gave it.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim table As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows As Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        row = DirectCast(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the USERDATZUIDBER child. Reading goes through
            ''' USERDATZUIDBER_Row, so it creates that child if it is missing.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = USERDATZUIDBER_Row
                    ' When Compare.String reports the values equal, nothing is written. On a
                    ' change, VALUEDB and VALUE both receive the same string, so Author_DESC
                    ' equals Author until VALUE is set some other way.
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE rather than VALUEDB, so it can differ from Author if VALUE was written
            ''' directly. Reading it also creates the child row when it is missing.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create behavior as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
            ''' child, including the side effect on read and the unset IDX.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim table As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows As Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        row = DirectCast(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Same pattern as Author, backed by the USERDATAENIDBER child. Reading it also creates
            ''' that child when it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = USERDATAENIDBER_Row
                    ' An equal value leaves both columns untouched; otherwise VALUEDB and VALUE
                    ' receive the same string.
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the USERDATAENIDBER child, which matches LastModifiedBy after any
            ''' write through its setter.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Child table of STPJ holding paired ID and VALUE string columns; STPJRow uses only PKEY,
    ''' REFPKEY, VALUE and VALUEDB. The columns are ReadOnly fields, so each constructor must assign
    ''' every one of them. The two constructors repeat the same list, so a column change must be
    ''' made in both and in AddColumns.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits Specialized.ModelTable

#Region "Properties"

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

        ''' <summary>
        ''' Parentless constructor used by Clone; it builds the same columns without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()


            InitClass()
        End Sub

        ''' <summary>
        ''' Called from STPJTable.CreateChildTables. The name given to the base is the same string
        ''' that STPJTable passes to Column(...) and GetSafeChildTableProperties to reach this
        ''' table.
        ''' </summary>
        Public Sub New(parentTable As STPJTable)
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()


            InitClass()
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        ''' <summary>
        ''' Shared by both constructors; the order of these calls is this table's column order.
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

        ''' <summary>
        ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before one is
        ''' assigned. STPJRow.USERDATZUIDBER_Row then overwrites it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the row unattached; STPJRow adds it with AddRow after setting its keys.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Child kind, matching its link to STPJ through REFPKEY.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Child
            End Get
        End Property

        ''' <summary>
        ''' Typed row; every accessor casts _container to USERDATZUIDBERTable, so the row must
        ''' belong to such a table.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the owning STPJ row's PKEY. The STPJ accessors find this row through an index
            ''' on this column.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' STPJRow.USERDATZUIDBER_Row never sets IDX, so a row it creates keeps its initial
            ''' value.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Written together with VALUEDB by the STPJRow.Author setter, and read on its own by
            ''' Author_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The value that STPJRow.Author returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class
    End Class

    ''' <summary>
    ''' Same layout and behavior as USERDATZUIDBERTable, under the name USERDATAENIDBER. STPJRow
    ''' reads and writes it for LastModifiedBy. Both constructors again repeat the column list, so a
    ''' column change must be made in both and in AddColumns.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits Specialized.ModelTable

#Region "Properties"

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

        ''' <summary>
        ''' Parentless constructor used by Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()


            InitClass()
        End Sub

        ''' <summary>
        ''' Called from STPJTable.CreateChildTables. Its name string must stay the same as the one
        ''' STPJTable uses in Column(...) and GetSafeChildTableProperties.
        ''' </summary>
        Public Sub New(parentTable As STPJTable)
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()


            InitClass()
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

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

        ''' <summary>
        ''' Seeds the primary key with RowIdentifier; STPJRow.USERDATAENIDBER_Row replaces it with a
        ''' GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the row unattached; the caller adds it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Child
            End Get
        End Property

        ''' <summary>
        ''' Typed row; every accessor casts _container to USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the owning STPJ row's PKEY, which is the key the STPJ accessor searches for.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Not set by STPJRow.USERDATAENIDBER_Row, so a row it creates keeps its initial value.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Written alongside VALUEDB by the LastModifiedBy setter, and returned by
            ''' LastModifiedBy_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The value that STPJRow.LastModifiedBy returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class
    End Class

    Partial Public Class STPJRowView
        Inherits ModelRowView

#Region "Generated Properties - ModelRowView"

        ''' <summary>
        ''' First property of STPJRowView, the wrapper that STPJView.NewRow creates. Every property
        ''' goes through a column of the owning view by casting _container to STPJView. Each
        ''' DisplayName shows the unprefixed table column name.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property STPJ_BEZEICHNUNG As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, STPJView).STPJ_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, STPJView).STPJ_BEZEICHNUNGColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Int16 through the view, the same range as STPJRow.PATTERN.
        ''' </summary>
        <DisplayName("PATTERN")>
        Public Property STPJ_PATTERN As Int16
            Get
                Return Me.Get(Of Int16)(DirectCast(_container, STPJView).STPJ_PATTERNColumn)
            End Get
            Set(value As Int16)
                Me.Set(Of Int16)(DirectCast(_container, STPJView).STPJ_PATTERNColumn, value)
            End Set
        End Property
        <DisplayName("PJEND")>
        Public Property STPJ_PJEND As Date
            Get
                Return Me.Get(Of Date)(DirectCast(_container, STPJView).STPJ_PJENDColumn)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(DirectCast(_container, STPJView).STPJ_PJENDColumn, value)
            End Set
        End Property
        <DisplayName("PJSTART")>
        Public Property STPJ_PJSTART As Date
            Get
                Return Me.Get(Of Date)(DirectCast(_container, STPJView).STPJ_PJSTARTColumn)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(DirectCast(_container, STPJView).STPJ_PJSTARTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Primary key through the view; STPJRow's child accessors look up children by this value.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property STPJ_PKEY As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, STPJView).STPJ_PKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, STPJView).STPJ_PKEYColumn, value)
            End Set
        End Property

#End Region

    End Class

End Class
End Namespace
