' Defines the in-memory shape of the K075 data: a base table with ten columns, two child lookup
' tables keyed back to it, and a view whose rows expose the base columns under "K075_"-prefixed
' names. K075Table is built from a document, registers its columns, creates both child tables and
' links each child's REFPKEY to the base PKEY. Each base row reads and writes its LastModifiedBy
' and Author values through one child row per child table, and creates that child row on first
' access. K075View maps its own column objects onto the table's columns, and K075RowView routes
' every property through those view columns, so a view row edits the underlying table row.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports System.ComponentModel

Namespace BaseTypes.P6.K075
Partial Public Class K075View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
#Region "ColumnsByName"
    ''' <summary>
    ''' View-side column handles, one per base table column. They stay Nothing until CreateColumns
    ''' runs, and the matching read-only properties below return these fields unchanged.
    ''' </summary>
    Protected _K075_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K075_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _K075_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _K075_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _K075_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _K075_PKEYColumn As ModelColumn(Of String, String)
    Protected _K075_USERÄN1Column As ModelColumn(Of String, String)
    Protected _K075_USERÄN2Column As ModelColumn(Of String, String)
    Protected _K075_USERÄN3Column As ModelColumn(Of String, String)
    Protected _K075_USERZUColumn As ModelColumn(Of String, String)
#End Region

#End Region

#Region "Ctors"
    ''' <summary>
    ''' Builds a fresh K075Table for the document and then defers to the table constructor, so a
    ''' view made this way owns a new table rather than sharing one.
    ''' </summary>
    Public Sub New(ByVal document As K075Document)
        Me.New(New K075Table(document))
    End Sub
    ''' <summary>
    ''' Registers the given table with the base view under the name "K075". CreateColumns later
    ''' fetches it by that same key, so the two strings must match.
    ''' </summary>
    Public Sub New(ByVal mt As K075Table)
        MyBase.New("K075", mt)
    End Sub

    ''' <summary>
    ''' Creates a view bound to a parent view row through a relation. The explicit cast selects the
    ''' base constructor overload that takes a ModelRowBase.
    ''' </summary>
    Public Sub New(ByVal parentRow As K075RowView, ByVal relation As ModelRelation)
        MyBase.New("K075", CType(parentRow, ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but the parent is a raw table row instead of a view row.
    ''' Both forms reach the same base constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As K075Table.K075Row, ByVal relation As ModelRelation)
        MyBase.New("K075", CType(parentRow, ModelRowBase), relation)
    End Sub
#End Region
#Region "Overrides"
    ''' <summary>
    ''' Pairs every view column with its source table column and adds it to the view's column list.
    ''' The view columns are added in alphabetical order, which differs from the table's column
    ''' order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Reads back the table registered under "K075" by the constructors. The cast fails if
        ' another table type was stored under that key.
        Dim t As K075Table = CType(_tables.Value("K075"), K075Table)

        ' Each view column takes a prefixed name, such as "K075_BEZEICHNUNG", plus the table
        ' column it reads from. The prefix keeps view column names apart from the plain table
        ' names.
        _K075_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K075_BEZEICHNUNG", t.BEZEICHNUNGColumn)
        Me.Columns.Add(_K075_BEZEICHNUNGColumn)
        _K075_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K075_DATUMÄN1", t.DATUMÄN1Column)
        Me.Columns.Add(_K075_DATUMÄN1Column)
        _K075_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K075_DATUMÄN2", t.DATUMÄN2Column)
        Me.Columns.Add(_K075_DATUMÄN2Column)
        _K075_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K075_DATUMÄN3", t.DATUMÄN3Column)
        Me.Columns.Add(_K075_DATUMÄN3Column)
        _K075_DATUMZUColumn = New ModelColumn(Of Date, Date)("K075_DATUMZU", t.DATUMZUColumn)
        Me.Columns.Add(_K075_DATUMZUColumn)
        _K075_PKEYColumn = New ModelColumn(Of String, String)("K075_PKEY", t.PKEYColumn)
        Me.Columns.Add(_K075_PKEYColumn)
        _K075_USERÄN1Column = New ModelColumn(Of String, String)("K075_USERÄN1", t.USERÄN1Column)
        Me.Columns.Add(_K075_USERÄN1Column)
        _K075_USERÄN2Column = New ModelColumn(Of String, String)("K075_USERÄN2", t.USERÄN2Column)
        Me.Columns.Add(_K075_USERÄN2Column)
        _K075_USERÄN3Column = New ModelColumn(Of String, String)("K075_USERÄN3", t.USERÄN3Column)
        Me.Columns.Add(_K075_USERÄN3Column)
        _K075_USERZUColumn = New ModelColumn(Of String, String)("K075_USERZU", t.USERZUColumn)
        Me.Columns.Add(_K075_USERZUColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors used by K075RowView to reach the column handles. They return Nothing if
    ''' read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property K075_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return Me._K075_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property K075_DATUMÄN1Column() As ModelColumn(Of Date, Date)
        Get
            Return Me._K075_DATUMÄN1Column
        End Get
    End Property
    Public ReadOnly Property K075_DATUMÄN2Column() As ModelColumn(Of Date, Date)
        Get
            Return Me._K075_DATUMÄN2Column
        End Get
    End Property
    Public ReadOnly Property K075_DATUMÄN3Column() As ModelColumn(Of Date, Date)
        Get
            Return Me._K075_DATUMÄN3Column
        End Get
    End Property
    Public ReadOnly Property K075_DATUMZUColumn() As ModelColumn(Of Date, Date)
        Get
            Return Me._K075_DATUMZUColumn
        End Get
    End Property
    Public ReadOnly Property K075_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return Me._K075_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property K075_USERÄN1Column() As ModelColumn(Of String, String)
        Get
            Return Me._K075_USERÄN1Column
        End Get
    End Property
    Public ReadOnly Property K075_USERÄN2Column() As ModelColumn(Of String, String)
        Get
            Return Me._K075_USERÄN2Column
        End Get
    End Property
    Public ReadOnly Property K075_USERÄN3Column() As ModelColumn(Of String, String)
        Get
            Return Me._K075_USERÄN3Column
        End Get
    End Property
    Public ReadOnly Property K075_USERZUColumn() As ModelColumn(Of String, String)
        Get
            Return Me._K075_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in a K075RowView bound to this view. The cast requires the inner
    ''' row to be a K075Table.K075Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K075RowView(Me, CType(innerRow, K075Table.K075Row))
    End Function
    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so it must stay in step with NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K075RowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Base table "K075" with PKEY as its primary key. When built from a document it owns two child
    ''' lookup tables, each tied to PKEY through REFPKEY.
    ''' </summary>
    Public Class K075Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' PKEY is the only column flagged as the primary key, and both child relations below are
        ''' anchored on it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1")
        Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1")
        Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2")
        Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2")
        Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3")
        Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3")
        Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU")
        Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU")
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
#End Region

#Region "Ctors"
        ''' <summary>
        ''' Used by Clone. It adds the columns but creates no child tables or relations, so a clone
        ''' starts without them unless InitClone adds them.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K075")
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The order of steps matters here. The columns must exist before the relation lookups by
        ''' "PKEY", and the child tables must exist before Me.Column can find their REFPKEY columns.
        ''' InitClass runs last.
        ''' </summary>
        Public Sub New(ByVal document As K075Document)
            MyBase.New("K075", document)
            AddColumns()

            ' The child tables are not kept in fields. Later code reaches them only by name, as
            ' "USERDATAENIDBER" and "USERDATZUIDBER".
            CreateChildTables()
            ' Links each child table's REFPKEY to this table's PKEY. The trailing True is passed
            ' to the library unchanged, and its meaning is defined there.
            CreateRelation("K075_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("K075_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the clone on an instance from the protected constructor, so the clone has this
        ''' table's columns but none of the child tables or relations the document constructor adds.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K075Table)
        End Function

        ''' <summary>
        ''' Adds the public column fields to the table's column collection, which is what the base
        ''' table works with. A column field left out of this list would not be part of the table.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(DATUMÄN1Column)
            Me.Columns.Add(USERÄN1Column)
            Me.Columns.Add(DATUMÄN2Column)
            Me.Columns.Add(USERÄN2Column)
            Me.Columns.Add(DATUMÄN3Column)
            Me.Columns.Add(USERÄN3Column)
            Me.Columns.Add(DATUMZUColumn)
            Me.Columns.Add(USERZUColumn)
            Me.Columns.Add(BEZEICHNUNGColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can replace the set of child tables. The relations in the
        ''' constructor still look up both names, so an override must keep creating them.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim c As New USERDATAENIDBERTable(Me)
            Dim c2 As New USERDATZUIDBERTable(Me)
        End Sub
#End Region

#Region "Creating Views"
        ''' <summary>
        ''' Returns a new K075View over this table. The relation and parent row passed in are not
        ''' used.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K075View(Me)
        End Function
#End Region

#Region "Overrides"
        ''' <summary>
        ''' Seeds the primary key of each new row with the inherited initialPrimaryKeyValue before
        ''' the caller sees it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function
        ''' <summary>
        ''' Each new row is a K075Row passed through InitRow. The row is only created here, and a
        ''' caller must add it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K075Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K075Row)
            End Get
        End Property
        ''' <summary>
        ''' Marks this table as a base table, while both child tables report the lookup kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind._base
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed row for K075Table. Every property casts _container to K075Table, so the row only
        ''' works while it belongs to a table of that type.
        ''' </summary>
        Public Class K075Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As K075Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each scalar property reads or writes the matching column through the base row's
            ''' typed Get and Set.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, K075Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K075Table).PKEYColumn, value)
                End Set
            End Property
            Public Property DATUMÄN1 As Date
                Get
                    Return [Get](Of Date)(CType(_container, K075Table).DATUMÄN1Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, K075Table).DATUMÄN1Column, value)
                End Set
            End Property
            Public Property USERÄN1 As String
                Get
                    Return [Get](Of String)(CType(_container, K075Table).USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K075Table).USERÄN1Column, value)
                End Set
            End Property
            Public Property DATUMÄN2 As Date
                Get
                    Return [Get](Of Date)(CType(_container, K075Table).DATUMÄN2Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, K075Table).DATUMÄN2Column, value)
                End Set
            End Property
            Public Property USERÄN2 As String
                Get
                    Return [Get](Of String)(CType(_container, K075Table).USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K075Table).USERÄN2Column, value)
                End Set
            End Property
            Public Property DATUMÄN3 As Date
                Get
                    Return [Get](Of Date)(CType(_container, K075Table).DATUMÄN3Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, K075Table).DATUMÄN3Column, value)
                End Set
            End Property
            Public Property USERÄN3 As String
                Get
                    Return [Get](Of String)(CType(_container, K075Table).USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K075Table).USERÄN3Column, value)
                End Set
            End Property
            Public Property DATUMZU As Date
                Get
                    Return [Get](Of Date)(CType(_container, K075Table).DATUMZUColumn)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, K075Table).DATUMZUColumn, value)
                End Set
            End Property
            Public Property USERZU As String
                Get
                    Return [Get](Of String)(CType(_container, K075Table).USERZUColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K075Table).USERZUColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](Of String)(CType(_container, K075Table).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, K075Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create accessor: it returns the child row whose REFPKEY equals this row's
            ''' PKEY. If there is none, it creates and adds one, so even reading this property can
            ''' change the child table.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    ' Finds the child table by name on every call. The name must match the one
                    ' used when the relation was created.
                    Dim table As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    ' Looks up rows through an index on REFPKEY, using this row's current PKEY as
                    ' the key. If PKEY changes later, the old child row no longer matches and a
                    ' new one is created on the next read.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' When more than one child row matches, only the first is used and the rest
                    ' are ignored.
                    If rows.Count <> 0 Then
                        row = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        ' NewRow's InitRow sets PKEY to the row identifier, and the next line
                        ' overwrites it.
                        row = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' Format "N" gives 32 hex digits with no hyphens, for example 3f2b...9c as
                        ' one unbroken string, so each created child row gets its own key.
                        row.PKEY = Guid.NewGuid().ToString("N")
                        ' Links the new child row to this row. A later lookup through the REFPKEY
                        ' index finds this row instead of creating another.
                        row.REFPKEY = PKEY
                        ' Adds the row to the table so the next call finds it. Without this, every
                        ' read would create a new, detached row.
                        table.AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored in the VALUEDB column of the linked USERDATAENIDBER row, not in a column of
            ''' K075 itself. Reading it creates that child row if it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates the get-or-create accessor once, so the comparison and both
                    ' writes use the same child row.
                    With USERDATAENIDBER_Row
                        ' Writes only when Compare.String.Invoke reports a difference, which
                        ' avoids needless changes to the child row. When it does write, VALUE is
                        ' overwritten with the raw value as well.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE instead of VALUEDB. The two match right after LastModifiedBy is set,
            ''' but VALUE can drift if it is written directly on the child row.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
            ''' child table and keyed by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim table As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        row = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        table.AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Kept in VALUEDB of the linked USERDATZUIDBER row. The setter writes VALUEDB and
            ''' VALUE together, and only when Compare.String.Invoke reports a change.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATZUIDBER_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the linked row. As with LastModifiedBy_DESC, the read can add a child
            ''' row if none exists yet.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Child lookup table "USERDATAENIDBER". REFPKEY holds the PKEY of the owning K075 row, and
    ''' K075Row reads only its VALUE and VALUEDB columns.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' Primary key of the child row. Rows created through K075Row get a GUID here, and other
        ''' new rows get their row identifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' Foreign key to K075.PKEY, used both by the relation and by the index lookup in K075Row.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Ctors"
        ''' <summary>
        ''' Used only by Clone. It builds the table without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to its K075 parent. K075Table.CreateChildTables calls this and then
        ''' finds the table by name.
        ''' </summary>
        Public Sub New(ByVal parentTable As K075Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the parentless constructor and therefore has no parent table
        ''' attached.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub
#End Region

#Region "Overrides"
        ''' <summary>
        ''' Seeds the primary key with the row's own RowIdentifier. K075Row's get-or-create path
        ''' replaces it with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Marks this table as a lookup table, unlike the base kind of K075Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind._lookup
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed row for USERDATAENIDBERTable. Its properties cast _container to that table type,
        ''' so the row must belong to such a table.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each property reads or writes one column of the child table through the typed Get
            ''' and Set.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returned by K075Row.LastModifiedBy_DESC, and overwritten together with VALUEDB
            ''' whenever K075Row.LastModifiedBy changes.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returned by K075Row.LastModifiedBy and used in its change comparison.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Child lookup table "USERDATZUIDBER". It has the same layout as USERDATAENIDBERTable and
    ''' backs K075Row.Author and Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Ctors"
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K075Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub
#End Region

#Region "Overrides"
        ''' <summary>
        ''' Sets the primary key to the RowIdentifier, as in the other child table. K075Row replaces
        ''' it with a GUID string when it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind._lookup
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable. Its VALUEDB and VALUE columns back Author and
        ''' Author_DESC on the K075 row.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class K075RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Every view-row property casts _container to K075View and uses that view's column handle,
        ''' so writes reach the table row. DisplayName shows the plain table column name without the
        ''' "K075_" prefix.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property K075_BEZEICHNUNG As String
            Get
                Return [Get](Of String)(CType(Me._container, K075View).K075_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(Me._container, K075View).K075_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <DisplayName("DATUMÄN1")>
        Public Property K075_DATUMÄN1 As Date
            Get
                Return [Get](Of Date)(CType(Me._container, K075View).K075_DATUMÄN1Column)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(Me._container, K075View).K075_DATUMÄN1Column, value)
            End Set
        End Property
        <DisplayName("DATUMÄN2")>
        Public Property K075_DATUMÄN2 As Date
            Get
                Return [Get](Of Date)(CType(Me._container, K075View).K075_DATUMÄN2Column)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(Me._container, K075View).K075_DATUMÄN2Column, value)
            End Set
        End Property
        <DisplayName("DATUMÄN3")>
        Public Property K075_DATUMÄN3 As Date
            Get
                Return [Get](Of Date)(CType(Me._container, K075View).K075_DATUMÄN3Column)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(Me._container, K075View).K075_DATUMÄN3Column, value)
            End Set
        End Property
        <DisplayName("DATUMZU")>
        Public Property K075_DATUMZU As Date
            Get
                Return [Get](Of Date)(CType(Me._container, K075View).K075_DATUMZUColumn)
            End Get
            Set(value As Date)
                [Set](Of Date)(CType(Me._container, K075View).K075_DATUMZUColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Writing through this property changes the key that the K075Row child-row lookups use.
        ''' Child rows already linked to the old key are not found again after the change.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property K075_PKEY As String
            Get
                Return [Get](Of String)(CType(Me._container, K075View).K075_PKEYColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(Me._container, K075View).K075_PKEYColumn, value)
            End Set
        End Property
        <DisplayName("USERÄN1")>
        Public Property K075_USERÄN1 As String
            Get
                Return [Get](Of String)(CType(Me._container, K075View).K075_USERÄN1Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(Me._container, K075View).K075_USERÄN1Column, value)
            End Set
        End Property
        <DisplayName("USERÄN2")>
        Public Property K075_USERÄN2 As String
            Get
                Return [Get](Of String)(CType(Me._container, K075View).K075_USERÄN2Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(Me._container, K075View).K075_USERÄN2Column, value)
            End Set
        End Property
        <DisplayName("USERÄN3")>
        Public Property K075_USERÄN3 As String
            Get
                Return [Get](Of String)(CType(Me._container, K075View).K075_USERÄN3Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(Me._container, K075View).K075_USERÄN3Column, value)
            End Set
        End Property
        <DisplayName("USERZU")>
        Public Property K075_USERZU As String
            Get
                Return [Get](Of String)(CType(Me._container, K075View).K075_USERZUColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(Me._container, K075View).K075_USERZUColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
