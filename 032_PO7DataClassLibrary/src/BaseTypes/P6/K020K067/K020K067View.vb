' Defines a typed data model for the K020K067 table and its two child tables, USERDATAENIDBER and
' USERDATZUIDBER, on top of the ObroFen.Data model classes. K020K067Table holds five string
' columns. When a table is created for a document, it also builds both child tables and links each
' child's REFPKEY column to the parent PKEY. K020K067View exposes the same columns under names
' prefixed with K020K067_ and wraps each table row in a K020K067RowView. K020K067Row reaches its
' child rows through get-or-create properties, so reading LastModifiedBy or Author adds a child
' row when none yet refers to the parent key.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.P6.K020K067
''' <summary>
''' View over a K020K067Table in which each column is a ModelColumn(Of String, String) pointing at
''' one table column; the fields below are filled only when CreateColumns runs.
''' </summary>
Public Class K020K067View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' These five fields are assigned in CreateColumns and returned by the matching read-only
    ''' properties; they stay Nothing until CreateColumns has run.
    ''' </summary>
    Protected _K020K067_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K020K067_EXECCOMMANDColumn As ModelColumn(Of String, String)
    Protected _K020K067_EXECIDColumn As ModelColumn(Of String, String)
    Protected _K020K067_KENNWORTColumn As ModelColumn(Of String, String)
    Protected _K020K067_PKEYColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh K020K067Table for the document rather than reusing one, so the view gets the
    ''' child tables and relations made by that table's document constructor.
    ''' </summary>
    Public Sub New(ByVal document As K020K067Document)
        Me.New(New K020K067Table(document))
    End Sub

    ''' <summary>
    ''' Registers mt under the name K020K067, which is the same key CreateColumns later reads from
    ''' _tables.
    ''' </summary>
    Public Sub New(ByVal mt As K020K067Table)

        MyBase.New("K020K067", mt)
    End Sub

    ''' <summary>
    ''' Builds a view restricted to rows tied to parentRow through relation; this overload takes the
    ''' parent as a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K020K067RowView, ByVal relation As ModelRelation)

        MyBase.New("K020K067", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent is given as the inner table row instead of a row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K020K067Table.K020K067Row, ByVal relation As ModelRelation)

        MyBase.New("K020K067", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The key must match the name passed to MyBase.New in the constructors, and the cast fails
        ' if the stored table is not a K020K067Table.
        Dim mt As K020K067Table = CType(_tables.Value("K020K067"), K020K067Table)
        ' --- K020K067_BEZEICHNUNG ---
        _K020K067_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K020K067_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
        ' Each view column is the table column name with a K020K067_ prefix, so table column
        ' BEZEICHNUNG appears here as K020K067_BEZEICHNUNG; the two Nothing arguments are the same
        ' for all five columns.
        Columns.Add(_K020K067_BEZEICHNUNGColumn)
        ' --- K020K067_EXECCOMMAND ---
        _K020K067_EXECCOMMANDColumn = New ModelColumn(Of String, String)("K020K067_EXECCOMMAND", mt.EXECCOMMANDColumn, Nothing, Nothing)
        Columns.Add(_K020K067_EXECCOMMANDColumn)
        ' --- K020K067_EXECID ---
        _K020K067_EXECIDColumn = New ModelColumn(Of String, String)("K020K067_EXECID", mt.EXECIDColumn, Nothing, Nothing)
        Columns.Add(_K020K067_EXECIDColumn)
        ' --- K020K067_KENNWORT ---
        _K020K067_KENNWORTColumn = New ModelColumn(Of String, String)("K020K067_KENNWORT", mt.KENNWORTColumn, Nothing, Nothing)
        Columns.Add(_K020K067_KENNWORTColumn)
        ' --- K020K067_PKEY ---
        _K020K067_PKEYColumn = New ModelColumn(Of String, String)("K020K067_PKEY", mt.PKEYColumn, Nothing, Nothing)
        ' The view adds PKEY last, while K020K067Table.AddColumns adds it first, so column
        ' positions differ between view and table.
        Columns.Add(_K020K067_PKEYColumn)
    End Sub

    ''' <summary>
    ''' Accessors that K020K067RowView uses to reach its cells; they return Nothing before
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property K020K067_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _K020K067_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property K020K067_EXECCOMMANDColumn() As ModelColumn(Of String, String)
        Get
            Return _K020K067_EXECCOMMANDColumn
        End Get
    End Property
    Public ReadOnly Property K020K067_EXECIDColumn() As ModelColumn(Of String, String)
        Get
            Return _K020K067_EXECIDColumn
        End Get
    End Property
    Public ReadOnly Property K020K067_KENNWORTColumn() As ModelColumn(Of String, String)
        Get
            Return _K020K067_KENNWORTColumn
        End Get
    End Property
    Public ReadOnly Property K020K067_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _K020K067_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' Receives a row of the underlying table; the cast requires a K020K067Row, which is what
    ''' K020K067Table.NewRow produces.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K020K067RowView(Me, CType(innerRow, K020K067Table.K020K067Row))
    End Function

    ''' <summary>
    ''' Reports the type that NewRow creates, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K020K067RowView)
        End Get
    End Property

    ''' <summary>
    ''' Typed table with PKEY as primary key plus four more string columns. The column fields are
    ''' ReadOnly, so each constructor assigns all of them before AddColumns registers them.
    ''' </summary>
    Public Class K020K067Table
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly KENNWORTColumn As ModelColumn(Of String)
        Public ReadOnly EXECIDColumn As ModelColumn(Of String)
        Public ReadOnly EXECCOMMANDColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Called by Clone; it builds the columns but, unlike the document constructor, creates no
        ''' child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K020K067")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True}

            Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            Me.KENNWORTColumn = New ModelColumn(Of String)("KENNWORT", Nothing)

            Me.EXECIDColumn = New ModelColumn(Of String)("EXECID", Nothing)

            Me.EXECCOMMANDColumn = New ModelColumn(Of String)("EXECCOMMAND", Nothing)

            ' AddColumns must follow the assignments above because it adds the fields to Columns
            ' in order; in every constructor of the three tables, InitClass is called last.
            AddColumns()

            InitClass()

        End Sub


        ''' <summary>
        ''' Document constructor: builds the columns, then both child tables, then one relation from
        ''' PKEY to each child table's REFPKEY.
        ''' </summary>
        Public Sub New(ByVal document As K020K067Document)
            MyBase.New("K020K067", document)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True}

            Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            Me.KENNWORTColumn = New ModelColumn(Of String)("KENNWORT", Nothing)

            Me.EXECIDColumn = New ModelColumn(Of String)("EXECID", Nothing)

            Me.EXECCOMMANDColumn = New ModelColumn(Of String)("EXECCOMMAND", Nothing)

            AddColumns()
            ' This call must come before the two relations, which look up each child table's
            ' REFPKEY column by table name through Column.
            CreateChildTables()
            ' Links PKEY here to REFPKEY in the child table, the same column pair the row
            ' properties use when they search the REFPKEY index.
            CreateRelation("K020K067_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("K020K067_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()

        End Sub

        ''' <summary>
        ''' The clone starts from the parameterless constructor, so it has the five columns but no
        ''' child tables or relations before it is passed to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K020K067Table)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.BEZEICHNUNGColumn)
            Me.Columns.Add(Me.KENNWORTColumn)
            Me.Columns.Add(Me.EXECIDColumn)
            Me.Columns.Add(Me.EXECCOMMANDColumn)
        End Sub

        ''' <summary>
        ''' Overridable; each child constructor receives Me as its parent table, and the locals are
        ''' not kept after this method.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim temp_USERDATAENIDBERtable = New K020K067View.USERDATAENIDBERTable(Me)
            Dim temp_USERDATZUIDBERtable = New K020K067View.USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Returns a new K020K067View built through its table constructor, wrapping this table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K020K067View(Me)
        End Function

        ''' <summary>
        ''' New rows get initialPrimaryKeyValue as PKEY, unlike the child tables, which use each
        ''' row's RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, so its key is set before the caller receives it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K020K067Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K020K067Row)
            End Get
        End Property

        ''' <summary>
        ''' NoUserdata separates this table from its two child tables, which report
        ''' ComplexDataGenUserDat.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.NoUserdata
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties cast _container to K020K067Table to find their column, so the
        ''' row must belong to such a table.
        ''' </summary>
        Public Class K020K067Row
            Inherits ModelRow
            Public Sub New(ByVal table As K020K067Table)
                MyBase.New(table)

            End Sub


            ''' <summary>
            ''' The child-row properties below search REFPKEY for this value and copy it into
            ''' REFPKEY of any child row they create.
            ''' </summary>
            Public Property PKEY() As System.String
                Get
                    Return [Get](Of String)(CType(_container, K020K067Table).PKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, K020K067Table).PKEYColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG() As System.String
                Get
                    Return [Get](Of String)(CType(_container, K020K067Table).BEZEICHNUNGColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, K020K067Table).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property KENNWORT() As System.String
                Get
                    Return [Get](Of String)(CType(_container, K020K067Table).KENNWORTColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, K020K067Table).KENNWORTColumn, value)
                End Set
            End Property
            Public Property EXECID() As System.String
                Get
                    Return [Get](Of String)(CType(_container, K020K067Table).EXECIDColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, K020K067Table).EXECIDColumn, value)
                End Set
            End Property
            Public Property EXECCOMMAND() As System.String
                Get
                    Return [Get](Of String)(CType(_container, K020K067Table).EXECCOMMANDColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, K020K067Table).EXECCOMMANDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create, so reading this property can add a row to the USERDATAENIDBER table.
            ''' It finds rows whose REFPKEY equals this row's PKEY and returns the first one. If
            ''' there is none, it creates one: the first read for a PKEY of A adds a child row with
            ''' REFPKEY A, and later reads return that row.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim row As USERDATAENIDBERTable
                    Dim row_result As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim result As ModelRowCollection
                    ' row holds the USERDATAENIDBER child table, found by name through
                    ' GetSafeChildTableProperties; the cast fails if another table type is
                    ' registered under that name.
                    row = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    ' The index key is a one-column array holding REFPKEY, and Rows takes this
                    ' row's PKEY as the value to match.
                    result = row.IndexContainer.GetIndex(New ModelColumn() {row.REFPKEYColumn}).Rows(Me.PKEY)

                    ' Count is an Integer converted to Boolean, so any nonzero count reuses a row
                    ' and zero creates one; when several rows match, only the first is used.
                    If result.Count Then
                        row_result = CType(result(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        ' NewRow has already set PKEY from RowIdentifier through InitRow; the next
                        ' line replaces it with a new GUID in N format, which is 32 hex digits
                        ' without hyphens.
                        row_result = CType(row.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row_result.PKEY = Guid.NewGuid.ToString("N")
                        row_result.REFPKEY = Me.PKEY
                        ' The new row is added to the table before it is returned, so it stays
                        ' there after this read.
                        row.AddRow(row_result)
                    End If
                    Return row_result
                End Get
            End Property
            ''' <summary>
            ''' Stored in VALUEDB of the USERDATAENIDBER child row; both getter and setter go
            ''' through USERDATAENIDBER_Row, so either can create that row.
            ''' </summary>
            Public Property LastModifiedBy() As System.String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As System.String)
                    Dim _row = Me.USERDATAENIDBER_Row
                    ' Writes only when Compare.String reports a difference, and then sets VALUE to
                    ' the same text so LastModifiedBy_DESC reads back what was set.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(_row.VALUEDB, value) Then
                        _row.VALUEDB = value
                        _row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE rather than VALUEDB; the two are equal after the setter above, but VALUE
            ''' can differ if it is set directly on the child row.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As System.String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup as USERDATAENIDBER_Row, but against the USERDATZUIDBER
            ''' table; keep the two in step when changing either.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim row As USERDATZUIDBERTable
                    Dim row_result As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim result As ModelRowCollection
                    row = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    result = row.IndexContainer.GetIndex(New ModelColumn() {row.REFPKEYColumn}).Rows(Me.PKEY)

                    ' A nonzero count reuses the first matching row; zero adds a new row keyed by
                    ' a fresh GUID, with REFPKEY set to this row's PKEY.
                    If result.Count Then
                        row_result = CType(result(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        row_result = CType(row.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        row_result.PKEY = Guid.NewGuid.ToString("N")
                        row_result.REFPKEY = Me.PKEY
                        row.AddRow(row_result)
                    End If
                    Return row_result
                End Get
            End Property
            ''' <summary>
            ''' Uses VALUEDB of the USERDATZUIDBER child row in the same way LastModifiedBy uses the
            ''' USERDATAENIDBER row, including creating that row on first access.
            ''' </summary>
            Public Property Author() As System.String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As System.String)
                    Dim _row = Me.USERDATZUIDBER_Row
                    ' VALUEDB and VALUE change together, and only when the new text differs from
                    ' the stored VALUEDB.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(_row.VALUEDB, value) Then
                        _row.VALUEDB = value
                        _row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the same child row that the Author setter writes.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As System.String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Child table whose rows refer to a K020K067 row through REFPKEY. Its layout matches
    ''' USERDATZUIDBERTable column for column: a primary key, REFPKEY, the Integer IDX, then five ID
    ''' and five VALUE string columns.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column and the only one created with 0 instead of Nothing.
        ''' </summary>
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

        ''' <summary>
        ''' Parameterless form used by Clone; unlike the constructor below, it passes no parent
        ''' table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True}

            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)

            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

        End Sub


        ''' <summary>
        ''' Called from K020K067Table.CreateChildTables, which passes the parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As K020K067Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True}

            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)

            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

        End Sub

        ''' <summary>
        ''' Clones through the parameterless constructor, so the copy is built without a parent
        ''' table argument.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Registration order: PKEY, REFPKEY, IDX, then the ID group and the VALUE group.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.IDColumn)
            Me.Columns.Add(Me.IDFICColumn)
            Me.Columns.Add(Me.IDQMODEColumn)
            Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me.IDDBColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier; USERDATAENIDBER_Row overwrites this
        ''' with a GUID for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' ComplexDataGenUserDat separates this table from the parent, which reports NoUserdata.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ComplexDataGenUserDat
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties cast _container to USERDATAENIDBERTable to find each column.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ModelRow
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)

            End Sub


            ''' <summary>
            ''' Filled first by InitRow; for rows made by USERDATAENIDBER_Row it is then replaced
            ''' with a GUID.
            ''' </summary>
            Public Property PKEY() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning K020K067 row, and USERDATAENIDBER_Row searches this
            ''' column through its index.
            ''' </summary>
            Public Property REFPKEY() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The only typed property in this row that reads and writes an Integer rather than a
            ''' String.
            ''' </summary>
            Public Property IDX() As System.Int32
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Read by LastModifiedBy_DESC and written by the LastModifiedBy setter together with
            ''' VALUEDB.
            ''' </summary>
            Public Property VALUE() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Backing value of LastModifiedBy on the parent row; that setter compares against it
            ''' before writing.
            ''' </summary>
            Public Property VALUEDB() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Child table with the same structure as USERDATAENIDBERTable; the parent row's
    ''' USERDATZUIDBER_Row and Author properties read and write its rows.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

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

        ''' <summary>
        ''' Parameterless form used by Clone; no parent table is given.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True}

            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)

            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

        End Sub


        ''' <summary>
        ''' Created by K020K067Table.CreateChildTables, which passes the parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As K020K067Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True}

            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)

            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' Same column order as USERDATAENIDBERTable.AddColumns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.IDColumn)
            Me.Columns.Add(Me.IDFICColumn)
            Me.Columns.Add(Me.IDQMODEColumn)
            Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me.IDDBColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' Same key rule as USERDATAENIDBERTable: the primary key starts as the row's
        ''' RowIdentifier, and USERDATZUIDBER_Row replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Same kind as the sibling child table, and different from the parent's NoUserdata.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ComplexDataGenUserDat
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable; each property's cast of _container fails if the row
        ''' belongs to another table type.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ModelRow
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)

            End Sub


            Public Property PKEY() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' PKEY of the parent row this row belongs to, set by USERDATZUIDBER_Row when it
            ''' creates the row.
            ''' </summary>
            Public Property REFPKEY() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As System.Int32
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Read by Author_DESC and set by the Author setter.
            ''' </summary>
            Public Property VALUE() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Backing value of Author on the parent row; that setter compares against it before
            ''' writing.
            ''' </summary>
            Public Property VALUEDB() As System.String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    Partial Public Class K020K067RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Row of a K020K067View. The DisplayName attributes from System.ComponentModel give each
        ''' property the table column name without the K020K067_ prefix, so K020K067_BEZEICHNUNG
        ''' displays as BEZEICHNUNG.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property K020K067_BEZEICHNUNG() As System.String
            Get
                ' Goes through the view column, so the cast requires this row view to belong to a
                ' K020K067View whose CreateColumns has run.
                Return [Get](Of String)(CType(_container, K020K067View).K020K067_BEZEICHNUNGColumn)
            End Get
            Set(value As System.String)
                [Set](Of String)(CType(_container, K020K067View).K020K067_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <DisplayName("EXECCOMMAND")>
        Public Property K020K067_EXECCOMMAND() As System.String
            Get
                Return [Get](Of String)(CType(_container, K020K067View).K020K067_EXECCOMMANDColumn)
            End Get
            Set(value As System.String)
                [Set](Of String)(CType(_container, K020K067View).K020K067_EXECCOMMANDColumn, value)
            End Set
        End Property
        <DisplayName("EXECID")>
        Public Property K020K067_EXECID() As System.String
            Get
                Return [Get](Of String)(CType(_container, K020K067View).K020K067_EXECIDColumn)
            End Get
            Set(value As System.String)
                [Set](Of String)(CType(_container, K020K067View).K020K067_EXECIDColumn, value)
            End Set
        End Property
        <DisplayName("KENNWORT")>
        Public Property K020K067_KENNWORT() As System.String
            Get
                Return [Get](Of String)(CType(_container, K020K067View).K020K067_KENNWORTColumn)
            End Get
            Set(value As System.String)
                [Set](Of String)(CType(_container, K020K067View).K020K067_KENNWORTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Maps to the table's PKEY column, which is the value the child-row lookups in K020K067Row
        ''' search REFPKEY for.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property K020K067_PKEY() As System.String
            Get
                Return [Get](Of String)(CType(_container, K020K067View).K020K067_PKEYColumn)
            End Get
            Set(value As System.String)
                [Set](Of String)(CType(_container, K020K067View).K020K067_PKEYColumn, value)
            End Set
        End Property
    End Class

End Class
End Namespace
