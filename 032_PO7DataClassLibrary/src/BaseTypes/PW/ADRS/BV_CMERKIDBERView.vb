' Models a table whose rows each have two attribute child records, and a view that flattens those
' child records into prefixed columns. BV_CMERKIDBERTable is built under a P5ADRSTable. It creates
' its CMERKIDBERTable and CMERKDTIDBERTable children, then links its PKEY to their REFPKEY, and
' only then runs InitClass, so children and relations exist before the table is initialised. Each
' BV_CMERKIDBERRow reaches its child records through accessors that look one up by PKEY and create
' it on first read. Its CMERK and CMERKDT setters write the same text into the child's VALUEDB and
' VALUE. The view finds both child tables by name in CreateColumns, binds ten columns from each
' under a table-name prefix, and wraps each inner row in a BV_CMERKIDBERRowView for typed,
' display-named access.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants.EW.Konstanten.Tabellennamen
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS
''' <summary>
''' Its columns come from the child tables rather than from the base row. Every constructor passes
''' the same view name, P5ADRS_BV_CMERKIDBER. The constructors differ only in what the view is
''' anchored to: the whole table, or a parent row plus a relation.
''' </summary>
Public Class BV_CMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"
    ''' <summary>
    ''' Base table of this view, with three columns of its own. When it is built with a parent, it
    ''' also gets the two attribute child tables and the relations to them. Its rows are
    ''' BV_CMERKIDBERRow, and NewRow stamps the primary key before returning a row.
    ''' </summary>
    Public Class BV_CMERKIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The three column objects are public and read-only, so the row properties and the child
        ''' lookups address columns by object instead of by name. Each constructor assigns them
        ''' exactly once.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' PKEY is the only column flagged IsPKey. Child rows point back to it through their
        ''' REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY links toward the parent side. The relations created in the parent constructor
        ''' use PKEY, not this column, as their source.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Constructor without a parent, used by Clone. It builds the same three columns but
        ''' creates no child tables and no relations, so a clone carries only this table's own
        ''' schema.
        ''' </summary>
        Protected Sub New()
            ' The parent constructor passes the same table name, BV_CMERKIDBER, so a clone and a
            ' parent-built table share it.
            MyBase.New("BV_CMERKIDBER")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            ' AddColumns must run after the three fields are assigned, because it adds the field
            ' values; called any earlier, it would pass Nothing to Columns.Add.
            AddColumns()
            ' InitClass comes last in both constructors, after the columns are in place and, in
            ' the parent constructor, after the child tables and relations as well.
            InitClass()
        End Sub

        ''' <summary>
        ''' Main constructor. It attaches this table to its P5ADRS parent, then builds columns,
        ''' child tables and relations, and finally calls InitClass. The relations look up the
        ''' children's REFPKEY columns by table name, so CreateChildTables has to run before
        ''' CreateRelation.
        ''' </summary>
        Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
            MyBase.New("BV_CMERKIDBER", parentTable)

            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            ' Columns must be added first, because the relations below resolve
            ' Columns.Column("PKEY") by name.
            AddColumns()

            'für Childtables
            CreateChildTables()

            'Realtionen zu Childtables erzeugen
            CreateRelation("BV_CMERKIDBER_CMERKIDBER", Columns.Column("PKEY"), Me.Column("CMERKIDBER", "REFPKEY"), True)
            ' Both relations go from this table's PKEY to a child's REFPKEY, and both pass True as
            ' the last argument. Each child column is found through Me.Column(tableName,
            ' columnName), so the names used here must match the names the child constructors pass
            ' to their base.
            CreateRelation("BV_CMERKIDBER_CMERKDTIDBER", Columns.Column("PKEY"), Me.Column("CMERKDTIDBER", "REFPKEY"), True)

            ' Runs only after the children and relations exist, in the same final position as in
            ' the parent-less constructor.
            InitClass()
        End Sub


        ''' <summary>
        ''' Returns a fresh, empty table built with the parent-less constructor. Only Expressions
        ''' and ExtendedProperties are copied over; rows, child tables and relations are not part of
        ''' the result.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result = New BV_CMERKIDBERTable()
            ' Copies into the collections of the new table, so the clone gets the entries without
            ' any reference back to this table object.
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' Adds the column objects in the order IDX, PKEY, REFPKEY, which fixes their position in
        ''' Columns. Both constructors rely on the fields being set before this call.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can register other children. The locals are never read
        ''' afterwards. Each child is built with Me as its parent table, and the relations created
        ''' next then find it through Me.Column by its table name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            'Hier alle verknüpften Tabellen auflisten und foreign Keys anlegen
            Dim CMERKIDBER = New CMERKIDBERTable(Me)
            ' The second child is built the same way and is found by the name CMERKDTIDBER.
            Dim CMERKDTIDBER = New CMERKDTIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. No parent row gives a
        ''' view over the whole table. A P5ADRS row or row view, or a BV_CMERKIDBER row or row view,
        ''' gives a view anchored to that row through parentRelation. Example: passing a P5ADRSRow
        ''' with relation R yields New BV_CMERKIDBERView(row, R). Any other type falls through to
        ''' the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            ' A Nothing parentRow ignores parentRelation entirely and always produces the
            ' table-wide view.
            If parentRow Is Nothing Then
                result = New BV_CMERKIDBERView(Me)
            Else

                ' The row view and the raw row of each parent type are tested separately, because
                ' they select different constructor overloads. The DirectCast in each branch
                ' cannot fail, since it follows a matching TypeOf test.
                If TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
                    result = New BV_CMERKIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    result = New BV_CMERKIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
                    result = New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
                    result = New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
                Else
                    ' Unrecognised parent row types are left to the base class; this method builds
                    ' no BV_CMERKIDBERView for them itself.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
            End If
            ' Every branch assigns result, so it is never left unassigned when returned.
            Return result
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into PrimaryKeyColumn, so each row that comes out of
        ''' NewRow already has a key. PKEY is the only column flagged IsPKey in this table.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created against this table and then passed through InitRow, so the row
            ' returned already carries RowIdentifier in its key column.
            Return InitRow(New BV_CMERKIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Names the concrete row class for code that works from the type rather than from an
        ''' instance. It has to stay in step with the class NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_CMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Die Art der Tabelle definiert, welche Deserialisierung verwendet wird
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Contrast with the two child tables below, which both report AttributTable.
                Return enumTableKind.BaseTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Its plain properties read and write through the column objects of the owning
        ''' table, found by casting _container. Its CMERK and CMERKDT properties reach into the
        ''' matching child rows instead of its own columns.
        ''' </summary>
        Public Class BV_CMERKIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As BV_CMERKIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to BV_CMERKIDBERTable on every call, so a row held by
            ''' a table of another type throws InvalidCastException here.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, BV_CMERKIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(_container, BV_CMERKIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' PKEY is the value the child accessors below use to find this row's children, so
            ''' changing it after children exist points the lookup at a different key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BV_CMERKIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BV_CMERKIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is a plain stored value here; nothing in this class reads it.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BV_CMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BV_CMERKIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Find-or-create accessor for this row's CMERKIDBER child. Even a read has a side
            ''' effect: when no child references this PKEY, a new child is added to the child table.
            ''' Example: a row with PKEY "k1" and no child gets a child with REFPKEY "k1" and a new
            ''' 32-character GUID key, and the next read returns that child.
            ''' </summary>
            Public ReadOnly Property CMERKIDBER_Row As CMERKIDBERTable.CMERKIDBERRow
                Get
                    ' The name "CMERKIDBER" must match the name the child constructor passes to
                    ' its base.
                    Dim table = Me.GetSafeChildTableProperties(Of CMERKIDBERTable)("CMERKIDBER")
                    ' Rows(Me.PKEY) yields the children whose REFPKEY equals this row's PKEY in
                    ' the index on the child's REFPKEY column.
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        ' If several children share the same REFPKEY, only the first one returned
                        ' by the index is used; this property never reaches the others.
                        Return DirectCast(rows(0), CMERKIDBERTable.CMERKIDBERRow)
                    Else
                        ' The child table's NewRow runs its InitRow, which stores RowIdentifier in
                        ' the primary-key column before the key below is set.
                        Dim newrow = DirectCast(table.NewRow, CMERKIDBERTable.CMERKIDBERRow)
                        ' Format "N" gives 32 hexadecimal digits with no hyphens. From here on,
                        ' PKEY no longer holds whatever InitRow wrote into it.
                        newrow.PKEY = Guid.NewGuid.ToString("N")
                        ' The relations built in the parent constructor match on this REFPKEY
                        ' value, and so does the index lookup above.
                        newrow.REFPKEY = Me.PKEY
                        ' Without AddRow, the new row would stay outside the child table and every
                        ' read would build another one.
                        table.AddRow(newrow)
                        Return newrow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' CMERK is the child's VALUEDB. Reading it goes through CMERKIDBER_Row and so may
            ''' create the child row.
            ''' </summary>
            Public Property CMERK As String
                Get
                    Return CMERKIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The row is fetched once, so both writes below land on the same child.
                    Dim row = Me.CMERKIDBER_Row
                    ' Writes happen only when Compare.String reports the stored VALUEDB and the
                    ' new value as different. Assigning the current value again leaves the row
                    ' untouched.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        ' VALUE receives the same text as VALUEDB, so after a set CMERK_DESC
                        ' equals CMERK. Example: setting "A7" on a fresh row stores "A7" in both
                        ' columns, and they stay equal until one of them is written on its own, as
                        ' the row view's properties do.
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE column, which the CMERK setter keeps equal to VALUEDB. It
            ''' has no setter of its own, and reading it may also create the child row.
            ''' </summary>
            Public ReadOnly Property CMERK_DESC As String
                Get
                    Return CMERKIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create pattern as CMERKIDBER_Row, against the CMERKDTIDBER child table.
            ''' A change to the key rules of one accessor is not carried over to the other.
            ''' </summary>
            Public ReadOnly Property CMERKDTIDBER_Row As CMERKDTIDBERTable.CMERKDTIDBERRow
                Get
                    ' The name "CMERKDTIDBER" must match the name the second child constructor
                    ' passes to its base.
                    Dim table = Me.GetSafeChildTableProperties(Of CMERKDTIDBERTable)("CMERKDTIDBER")
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        ' As with CMERKIDBER_Row, only the first matching child is returned.
                        Return DirectCast(rows(0), CMERKDTIDBERTable.CMERKDTIDBERRow)
                    Else
                        Dim newrow = DirectCast(table.NewRow, CMERKDTIDBERTable.CMERKDTIDBERRow)
                        ' New children get a fresh 32-digit GUID key here too, replacing the key
                        ' InitRow wrote.
                        newrow.PKEY = Guid.NewGuid.ToString("N")
                        newrow.REFPKEY = Me.PKEY
                        ' Adding the row is what stops the next read from creating a second
                        ' CMERKDTIDBER child for this PKEY.
                        table.AddRow(newrow)
                        Return newrow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' CMERKDT reads the CMERKDTIDBER child's VALUEDB, creating that child on first access
            ''' when it is missing.
            ''' </summary>
            Public Property CMERKDT As String
                Get
                    Return CMERKDTIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = Me.CMERKDTIDBER_Row
                    ' As in CMERK, nothing is written when Compare.String finds the old and new
                    ' values equal.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        ' Both columns get the same text, so CMERKDT_DESC follows CMERKDT after
                        ' each effective set.
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Read-only view of the child's VALUE, kept equal to VALUEDB by the CMERKDT setter.
            ''' </summary>
            Public ReadOnly Property CMERKDT_DESC As String
                Get
                    Return CMERKDTIDBER_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Attribute child table linked to the base table: its REFPKEY carries the base row's PKEY, and
    ''' the base row's accessors use only the first matching row. It defines no child tables or
    ''' relations of its own.
    ''' </summary>
    Public Class CMERKIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is this table's key. Rows created by the base row's accessor get a GUID here
        ''' instead of keeping RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY is the column the index lookup in BV_CMERKIDBERRow queries and the column the
        ''' base table's relation targets by name.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' The ID and VALUE columns each come in five parallel variants (plain, FIC, QMODE,
        ''' INFOCONDPARAM, DB). The view exposes all ten under a CMERKIDBER_ prefix.
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUEDB is what the base row's CMERK property reads; its setter writes VALUE alongside
        ''' it.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Constructor without a parent, used by Clone. The resulting table is not attached to any
        ''' base table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CMERKIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
        ''' Attaches this table to the given base table under the name CMERKIDBER, the name the base
        ''' table's relation and accessors use to find it. It sets up columns only; there are no
        ''' relations to create.
        ''' </summary>
        Public Sub New(parentTable As BV_CMERKIDBERView.BV_CMERKIDBERTable)
            MyBase.New("CMERKIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
        ''' Returns an empty table without a parent but with the same columns, carrying over
        ''' Expressions and ExtendedProperties only.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result = New CMERKIDBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' Column order here is PKEY, REFPKEY, IDX, then the ID group and the VALUE group. This
        ''' differs from the base table, where IDX comes first.
        ''' </summary>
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


        ''' <summary>
        ''' Same keying rule as the base table: RowIdentifier goes into PrimaryKeyColumn, after
        ''' which the base row's accessor may replace PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Child rows made directly through this method keep the RowIdentifier key and get no
        ''' REFPKEY; only the base row's accessor fills both.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CMERKIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Die Art der Tabelle definiert, welche Deserialisierung verwendet wird
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' AttributTable, unlike the BaseTable kind reported by the base table.
                Return enumTableKind.AttributTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row over the thirteen columns. Every property casts _container to CMERKIDBERTable
        ''' and uses the matching column object.
        ''' </summary>
        Public Class CMERKIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As CMERKIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is the description side that CMERK_DESC on the base row returns.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the code side that CMERK reads and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    ''' <summary>
    ''' Same structure as CMERKIDBERTable, but registered under the name CMERKDTIDBER and read by
    ''' the CMERKDT accessors. A column added to one of the two classes does not appear in the
    ''' other.
    ''' </summary>
    Public Class CMERKDTIDBERTable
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
        ''' Constructor without a parent, used only by Clone below.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CMERKDTIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
        ''' Registers under CMERKDTIDBER, the name the base table's second relation and the
        ''' CMERKDTIDBER_Row accessor look up.
        ''' </summary>
        Public Sub New(parentTable As BV_CMERKIDBERView.BV_CMERKIDBERTable)
            MyBase.New("CMERKDTIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
        ''' Like the other child, the clone is empty, has no parent, and keeps only Expressions and
        ''' ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result = New CMERKDTIDBERTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' Same column order as CMERKIDBERTable: keys and IDX first, then the ID group, then the
        ''' VALUE group.
        ''' </summary>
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


        ''' <summary>
        ''' RowIdentifier is written into the key column here; CMERKDTIDBER_Row then overwrites PKEY
        ''' with a GUID for the children it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CMERKDTIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CMERKDTIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Die Art der Tabelle definiert, welche Deserialisierung verwendet wird
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Attribute kind, matching the other child table.
                Return enumTableKind.AttributTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row; each property resolves its column object through a cast of _container to
        ''' CMERKDTIDBERTable.
        ''' </summary>
        Public Class CMERKDTIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As CMERKDTIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Description side, returned by CMERKDT_DESC on the base row.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Code side, read by CMERKDT and written together with VALUE by its setter.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, CMERKDTIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class
#End Region

    ''' <summary>
    ''' View-level columns, each bound to one column of a child table. They are assigned only in
    ''' CreateColumns and stay Nothing until it runs. They are protected, so a subclass overriding
    ''' CreateColumns can fill them itself.
    ''' </summary>
    Protected _CMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The CMERKDTIDBER group mirrors the ten CMERKIDBER columns above, one for each ID and VALUE
    ''' variant.
    ''' </summary>
    Protected _CMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View over the whole base table. CreateView picks this constructor when no parent row is
    ''' given.
    ''' </summary>
    Public Sub New(mt As BV_CMERKIDBERView.BV_CMERKIDBERTable)
        MyBase.New("P5ADRS_BV_CMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' Anchored to a P5ADRS row view through relation. The four row-based overloads differ only in
    ''' the static type of the parent row, and all pass the same view name.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw P5ADRS row counterpart of the overload above, chosen by CreateView for a P5ADRSRow
    ''' parent.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Anchored to a BV_CMERKIDBER row view. CreateView chooses it when the parent row is of this
    ''' view's own row-view type.
    ''' </summary>
    Public Sub New(parentRow As BV_CMERKIDBERView.BV_CMERKIDBERRowView, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but for a raw BV_CMERKIDBERRow parent.
    ''' </summary>
    Public Sub New(parentRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's flattened columns from the two child tables, taken from _tables by the
    ''' names CMERKIDBER and CMERKDTIDBER. Those names must match what the child constructors
    ''' register, and a table of another type makes DirectCast throw InvalidCastException. The
    ''' children's PKEY, REFPKEY and IDX columns are not exposed in the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim CMERKIDBERTable = DirectCast(_tables("CMERKIDBER"), CMERKIDBERTable)
        ' Both child tables are fetched before any column is built, so a mismatch on either name
        ' fails before any column is added.
        Dim CMERKDTIDBERTable = DirectCast(_tables("CMERKDTIDBER"), CMERKDTIDBERTable)

#Region "CMERKIDBER"
        ' ID
        _CMERKIDBER_IDColumn = New ModelColumn(Of String, String)("CMERKIDBER_ID", CMERKIDBERTable.IDColumn)
        ' Each view column is named <table>_<column>, wraps the child table's column object, and
        ' is added to Columns right after it is created. The order follows the child's ID group,
        ' then its VALUE group.
        Columns.Add(_CMERKIDBER_IDColumn)

        ' IDFIC
        _CMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDFIC", CMERKIDBERTable.IDFICColumn)
        Columns.Add(_CMERKIDBER_IDFICColumn)

        ' IDQMODE
        _CMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDQMODE", CMERKIDBERTable.IDQMODEColumn)
        Columns.Add(_CMERKIDBER_IDQMODEColumn)

        ' IDINFOCONDPARAM
        _CMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDINFOCONDPARAM", CMERKIDBERTable.IDINFOCONDPARAMColumn)
        Columns.Add(_CMERKIDBER_IDINFOCONDPARAMColumn)

        ' IDDB
        _CMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDDB", CMERKIDBERTable.IDDBColumn)
        Columns.Add(_CMERKIDBER_IDDBColumn)


        ' VALUE
        _CMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUE", CMERKIDBERTable.VALUEColumn)
        ' The row view shows VALUE under the display name CMERKIDBER_DESC.
        Columns.Add(_CMERKIDBER_VALUEColumn)

        ' VALUEFIC
        _CMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEFIC", CMERKIDBERTable.VALUEFICColumn)
        Columns.Add(_CMERKIDBER_VALUEFICColumn)

        ' VALUEQMODE
        _CMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEQMODE", CMERKIDBERTable.VALUEQMODEColumn)
        Columns.Add(_CMERKIDBER_VALUEQMODEColumn)

        ' VALUEINFOCONDPARAM
        _CMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEINFOCONDPARAM", CMERKIDBERTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CMERKIDBER_VALUEINFOCONDPARAMColumn)

        ' VALUEDB
        _CMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEDB", CMERKIDBERTable.VALUEDBColumn)
        ' The row view shows VALUEDB under the plain display name CMERKIDBER.
        Columns.Add(_CMERKIDBER_VALUEDBColumn)

#End Region

#Region "CMERKDTIDBER"
        ' ID
        _CMERKDTIDBER_IDColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_ID", CMERKDTIDBERTable.IDColumn)
        ' The second block repeats the pattern for CMERKDTIDBER, with the same ten columns and the
        ' same prefix scheme.
        Columns.Add(_CMERKDTIDBER_IDColumn)

        ' IDFIC
        _CMERKDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDFIC", CMERKDTIDBERTable.IDFICColumn)
        Columns.Add(_CMERKDTIDBER_IDFICColumn)

        ' IDQMODE
        _CMERKDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDQMODE", CMERKDTIDBERTable.IDQMODEColumn)
        Columns.Add(_CMERKDTIDBER_IDQMODEColumn)

        ' IDINFOCONDPARAM
        _CMERKDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDINFOCONDPARAM", CMERKDTIDBERTable.IDINFOCONDPARAMColumn)
        Columns.Add(_CMERKDTIDBER_IDINFOCONDPARAMColumn)

        ' IDDB
        _CMERKDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDDB", CMERKDTIDBERTable.IDDBColumn)
        Columns.Add(_CMERKDTIDBER_IDDBColumn)


        ' VALUE
        _CMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUE", CMERKDTIDBERTable.VALUEColumn)
        Columns.Add(_CMERKDTIDBER_VALUEColumn)

        ' VALUEFIC
        _CMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEFIC", CMERKDTIDBERTable.VALUEFICColumn)
        Columns.Add(_CMERKDTIDBER_VALUEFICColumn)

        ' VALUEQMODE
        _CMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEQMODE", CMERKDTIDBERTable.VALUEQMODEColumn)
        Columns.Add(_CMERKDTIDBER_VALUEQMODEColumn)

        ' VALUEINFOCONDPARAM
        _CMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEINFOCONDPARAM", CMERKDTIDBERTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CMERKDTIDBER_VALUEINFOCONDPARAMColumn)

        ' VALUEDB
        _CMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEDB", CMERKDTIDBERTable.VALUEDBColumn)
        ' This is the last column added; the view ends up with twenty columns in total, ten from
        ' each child table.
        Columns.Add(_CMERKDTIDBER_VALUEDBColumn)

#End Region

    End Sub

    ''' <summary>
    ''' Read-only accessors for the view columns. The row view uses them to address its values, and
    ''' they return Nothing before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property CMERKIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The CMERKDTIDBER accessors follow the same pattern, each returning the field set in
    ''' CreateColumns.
    ''' </summary>
    Public ReadOnly Property CMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _CMERKDTIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner base row in a row view of this view. innerRow must be a BV_CMERKIDBERRow, or
    ''' the DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_CMERKIDBERView.BV_CMERKIDBERRowView(Me, DirectCast(innerRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Kept in step with the row-view class that NewRow creates above.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_CMERKIDBERView.BV_CMERKIDBERRowView)
        End Get
    End Property

#Region "Class BV_CMERKIDBERRowView"
    '''<summary>
    '''Represents strongly named DataRowView class.
    '''</summary>
    Public Class BV_CMERKIDBERRowView
        Inherits ObroFen.Data.ModelRowView

#Region "CMERKIDBER"
        ''' <summary>
        ''' Each property reads and writes through the view column of the same name, found by
        ''' casting _container to BV_CMERKIDBERView. Unlike CMERK on BV_CMERKIDBERRow, a set here
        ''' changes only that one column.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("CMERKIDBER_ID")>
        Public Overloads Property CMERKIDBER_ID As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_IDFIC")>
        Public Overloads Property CMERKIDBER_IDFIC As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_IDQMODE")>
        Public Overloads Property CMERKIDBER_IDQMODE As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_IDINFOCONDPARAM")>
        Public Overloads Property CMERKIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_IDDB")>
        Public Overloads Property CMERKIDBER_IDDB As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName CMERKIDBER_DESC marks VALUE as the description, matching CMERK_DESC on the
        ''' base row. Consumers that read display names through System.ComponentModel show this
        ''' label instead of the property name.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("CMERKIDBER_DESC")>
        Public Overloads Property CMERKIDBER_VALUE As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_VALUEFIC")>
        Public Overloads Property CMERKIDBER_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_VALUEQMODE")>
        Public Overloads Property CMERKIDBER_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKIDBER_VALUEINFOCONDPARAM")>
        Public Overloads Property CMERKIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName CMERKIDBER labels VALUEDB, the column CMERK reads. Writing it here does not
        ''' copy the text into VALUE, so the two can differ.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("CMERKIDBER")>
        Public Overloads Property CMERKIDBER_VALUEDB As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#Region "CMERKDTIDBER"
        ''' <summary>
        ''' The CMERKDTIDBER group of properties mirrors the CMERKIDBER group, using the view's
        ''' CMERKDTIDBER_ columns.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_ID")>
        Public Overloads Property CMERKDTIDBER_ID As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_IDFIC")>
        Public Overloads Property CMERKDTIDBER_IDFIC As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_IDQMODE")>
        Public Overloads Property CMERKDTIDBER_IDQMODE As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_IDINFOCONDPARAM")>
        Public Overloads Property CMERKDTIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_IDDB")>
        Public Overloads Property CMERKDTIDBER_IDDB As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName CMERKDTIDBER_DESC labels VALUE as the description, in line with CMERKDT_DESC
        ''' on the base row.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_DESC")>
        Public Overloads Property CMERKDTIDBER_VALUE As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEFIC")>
        Public Overloads Property CMERKDTIDBER_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEQMODE")>
        Public Overloads Property CMERKDTIDBER_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEINFOCONDPARAM")>
        Public Overloads Property CMERKDTIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName CMERKDTIDBER labels VALUEDB, the column CMERKDT reads.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("CMERKDTIDBER")>
        Public Overloads Property CMERKDTIDBER_VALUEDB As String
            Get
                Return Me.Get(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                ' This setter writes VALUEDB alone; VALUE keeps its previous text unless it is set
                ' separately.
                Me.Set(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn, value)
            End Set
        End Property
#End Region

    End Class
#End Region

End Class
End Namespace
