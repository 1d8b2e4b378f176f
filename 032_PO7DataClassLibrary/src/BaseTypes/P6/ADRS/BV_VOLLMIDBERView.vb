' Models a multi-row table that sits under the ADRS table, together with two single-row child
' tables, and presents all three as one flat view. BV_VOLLMIDBERTable, when built with an ADRS
' parent, creates VOLLMIDBERTable and VOLLMBEABERTable and relates each child's REFPKEY to its own
' PKEY. Its rows reach their child rows through accessors that find a child by REFPKEY or create
' one on first read. BV_VOLLMIDBERView then builds combined columns that point at the ID columns
' of the main table and the VALUE columns of both children. BV_VOLLMIDBERRowView reads and writes
' through those combined columns, so CreateColumns must run first, and it expects all three tables
' to be present in _tables under their table names.
Imports PatConstants

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions

Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView


Namespace BaseTypes.P6.ADRS

''' <summary>
''' Flat view over one BV_VOLLMIDBER table and its two child tables. Every constructor passes the
''' view name ADRS_BV_VOLLMIDBER to the base, and rows are surfaced as BV_VOLLMIDBERRowView wrappers
''' around BV_VOLLMIDBERRow.
''' </summary>
Public Class BV_VOLLMIDBERView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Sub-Classes Declaration"

#Region "Table declaration"
    ''' <summary>
    ''' Main table, with TableKind MultiRow, so one ADRS parent can own many rows. Each row's PKEY
    ''' is the value that both child tables store in their REFPKEY column.
    ''' </summary>
    Public Class BV_VOLLMIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey, and it is the source column of both child
        ''' relations created in the parent-table constructor.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY holds the owning parent's key. IDX defaults to 0, while every string column here
        ''' defaults to Nothing.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)


        ''' <summary>
        ''' Used by Clone. It registers the columns and runs InitClass, but it creates no child
        ''' tables and no relations, so a table started this way has neither until InitClone adds
        ''' them, if it does.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_VOLLMIDBER")

            ' Columns are added before InitClass, in the same order used by every constructor in
            ' this file.
            AddColumns()

            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Full constructor for a table under an ADRS table. It adds the columns, creates both
        ''' child tables, relates each child's REFPKEY to this PKEY, and only then calls InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New("BV_VOLLMIDBER", parentTable)

            AddColumns()

            ' The child tables must be created before the relations below, because CreateRelation
            ' receives each child column through a lookup by table name in MyBase.Column.
            CreateChildTables()

            ' Each relation runs from this table's PKEY to a child's REFPKEY. The child-row
            ' accessors on BV_VOLLMIDBERRow search by the same pairing, so renaming either column
            ' or table name breaks both places.
            MyBase.CreateRelation("BV_VOLLMIDBER_VOLLMIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VOLLMIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_VOLLMIDBER_VOLLMBEABER", MyBase.Columns.Column("PKEY"), MyBase.Column("VOLLMBEABER", "REFPKEY"), True)

            Me.InitClass()
        End Sub


        ''' <summary>
        ''' The clone starts from the parameterless constructor, so it holds this table's columns
        ''' before InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_VOLLMIDBERView.BV_VOLLMIDBERTable())
        End Function


        ''' <summary>
        ''' Add Columns
        ''' </summary>
        Protected Sub AddColumns()

            ' Column order here is the registration order. The three tables in this file register
            ' PKEY, REFPKEY and IDX first, followed by their own data columns.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)


        End Sub


        ''' <summary>
        ''' Creates the two child tables with this table as their parent. The instances are not kept
        ''' in fields; later code reaches them by the names "VOLLMIDBER" and "VOLLMBEABER" through
        ''' GetSafeChildTableProperties and MyBase.Column. An override must still provide both
        ''' names, because the constructor relates to both right after this call.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim lVOLLMIDBER As New BV_VOLLMIDBERView.VOLLMIDBERTable(Me)
            Dim lVOLLMBEABER As New BV_VOLLMIDBERView.VOLLMBEABERTable(Me)
        End Sub


        ''' <summary>
        ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a view over
        ''' this table alone. An ADRS row or row view, or one of this table's own rows or row views,
        ''' gives a view bound to that parent through parentRelation. Any other type falls back to
        ''' the base implementation. For example, an ADRSTable.ADRSRow fails the first two tests and
        ''' matches the third, which calls the ADRSRow overload.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            ' With no parent row, parentRelation is ignored and the view is built on this table
            ' instance itself.
            If parentRow Is Nothing Then
                result = New BV_VOLLMIDBERView(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                result = New BV_VOLLMIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                result = New BV_VOLLMIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_VOLLMIDBERView.BV_VOLLMIDBERRowView Then
                result = New BV_VOLLMIDBERView(CType(parentRow, BV_VOLLMIDBERView.BV_VOLLMIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow Then
                result = New BV_VOLLMIDBERView(CType(parentRow, BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow), parentRelation)
            Else
                result = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return result
        End Function


        ''' <summary>
        ''' Gives each new row a primary key equal to its RowIdentifier before any caller assigns
        ''' PKEY. NewRow routes every row it creates through this method.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' Builds a typed BV_VOLLMIDBERRow bound to this table and returns it with its key already
        ''' set. The row is not added to the table here.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow(Me))
        End Function


        ''' <summary>
        ''' Must name the same class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
            End Get
        End Property


        ''' <summary>
        ''' MultiRow tells the framework that several rows may share one parent, unlike the
        ''' SingleRow child tables below.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.MultiRow
            End Get
        End Property

#Region "Row declaration"
        ''' <summary>
        ''' Typed row of BV_VOLLMIDBERTable. Each column property casts _container to
        ''' BV_VOLLMIDBERTable and goes through that table's ModelColumn fields. The child-row
        ''' section joins this row to its VOLLMIDBER and VOLLMBEABER rows through this row's PKEY.
        ''' </summary>
        Public Class BV_VOLLMIDBERRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Normal Columns (not part of a Key-Index/Index)"


        REM Column:PKEY
        Public Property PKEY() As String
            Get
                ' Every column property in this class casts _container this way, so they all fail
                ' if the row is held by a table of another type.
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
                ' Changing PKEY after children exist leaves them behind: the child accessors
                ' search by the current PKEY, find nothing for the new value and create fresh
                ' child rows.
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).PKEYColumn, value)
            End Set
        End Property


        REM Column:REFPKEY
        Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).REFPKEYColumn, value)
            End Set
        End Property


        REM Column:IDX
        Public Property IDX() As Integer
            Get
                ' IDX is the only Integer column and reads 0 until it is set.
                Return Me.Get(Of Integer)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDXColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(Of Integer)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDXColumn, value)
            End Set
        End Property


        REM Column:ID
        Public Property ID() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDColumn, value)
            End Set
        End Property


        REM Column:IDFIC
        Public Property IDFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDFICColumn, value)
            End Set
        End Property


        REM Column:IDQMODE
        Public Property IDQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDQMODEColumn, value)
            End Set
        End Property


        REM Column:IDINFOCONDPARAM
        Public Property IDINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
        End Property


        REM Column:IDDB
        Public Property IDDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.BV_VOLLMIDBERTable).IDDBColumn, value)
            End Set
        End Property

#End Region

#Region "Child Rows (Dependency Tables)"
        ''' <summary>
        ''' Get-or-create accessor. It searches the VOLLMIDBER table's REFPKEY index for this row's
        ''' PKEY and returns the first match. When there is no match, it adds a new child row whose
        ''' REFPKEY is this PKEY. Reading this property can therefore add a row to the child table.
        ''' </summary>
        Public ReadOnly Property VOLLMIDBER_Row() As VOLLMIDBERTable.VOLLMIDBERRow
            Get
                Dim result As VOLLMIDBERTable.VOLLMIDBERRow
                ' The child table is fetched by name and cast to VOLLMIDBERTable, so a table
                ' registered under that name with another type makes the cast fail.
                Dim _VOLLMIDBER As BV_VOLLMIDBERView.VOLLMIDBERTable = CType(MyBase.GetSafeChildTableProperties("VOLLMIDBER"), BV_VOLLMIDBERView.VOLLMIDBERTable)
                With _VOLLMIDBER
                    ' Asks for the index on the single REFPKEY column and keeps the rows whose
                    ' REFPKEY equals this PKEY.
                    Dim lindex As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                    ' No match means this parent has no child yet. For example, for PKEY "A" with
                    ' no child, this branch creates one with REFPKEY "A"; a later read takes the
                    ' else branch and returns that child.
                    If lindex.Count = 0 Then
                        result = CType(.NewRow(), VOLLMIDBERTable.VOLLMIDBERRow)
                        ' The child gets a fresh key from Guid.NewGuid in "N" format (32 hex
                        ' digits, no hyphens), which replaces the RowIdentifier that InitRow had
                        ' stored.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        ' The row is added only after PKEY and REFPKEY are set, so it enters the
                        ' table already linked to this parent.
                        .AddRow(result)
                    Else
                        ' When several children share this REFPKEY, only the first one is used,
                        ' which matches the SingleRow kind of the child table.
                        result = CType(lindex(0), VOLLMIDBERTable.VOLLMIDBERRow)
                    End If
                End With
                Return result
            End Get
        End Property


        ''' <summary>
        ''' Reads VALUEDB of the VOLLMIDBER child, creating that child on first access, even through
        ''' the getter.
        ''' </summary>
        Public Property VOLLM() As String
            Get
                Return VOLLMIDBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
                With VOLLMIDBER_Row
                    ' Writes only when Compare.String reports a difference, so assigning the
                    ' current value leaves the child untouched. A change sets VALUEDB and VALUE
                    ' together, and VOLLM_DESC then returns the same string.
                    If Not Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                    End If
                End With
            End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the same child. It differs from VOLLM only if VALUE was written without
        ''' going through VOLLM, for example through VOLLMIDBER_Row.VALUE or the view's
        ''' VOLLMIDBER_VALUE column.
        ''' </summary>
        Public ReadOnly Property VOLLM_DESC() As String
            Get
                Return VOLLMIDBER_Row.VALUE
            End Get
        End Property


        ''' <summary>
        ''' Same get-or-create logic as VOLLMIDBER_Row, aimed at the VOLLMBEABER table. A first read
        ''' for a PKEY with no child adds one keyed by a new "N"-format GUID.
        ''' </summary>
        Public ReadOnly Property VOLLMBEABER_Row() As VOLLMBEABERTable.VOLLMBEABERRow
            Get
                Dim result As VOLLMBEABERTable.VOLLMBEABERRow
                Dim _VOLLMBEABER As BV_VOLLMIDBERView.VOLLMBEABERTable = CType(MyBase.GetSafeChildTableProperties("VOLLMBEABER"), BV_VOLLMIDBERView.VOLLMBEABERTable)
                With _VOLLMBEABER
                    ' Uses the VOLLMBEABER table's own REFPKEY index, which is separate from the
                    ' one used for VOLLMIDBER.
                    Dim lindex As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
                    If lindex.Count = 0 Then
                        result = CType(.NewRow(), VOLLMBEABERTable.VOLLMBEABERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        .AddRow(result)
                    Else
                        ' Only the first matching row is returned, as in VOLLMIDBER_Row.
                        result = CType(lindex(0), VOLLMBEABERTable.VOLLMBEABERRow)
                    End If
                End With
                Return result
            End Get
        End Property


        ''' <summary>
        ''' Reads VALUEDB of the VOLLMBEABER child, creating that child when it does not yet exist.
        ''' </summary>
        Public Property VOLLMBEA() As String
            Get
                Return VOLLMBEABER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
                With VOLLMBEABER_Row
                    ' Same change test as VOLLM. The write only happens on a difference, and it
                    ' then keeps VALUEDB and VALUE equal.
                    If Not Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                    End If
                End With
            End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the VOLLMBEABER child. It matches VOLLMBEA unless VALUE was written
        ''' directly.
        ''' </summary>
        Public ReadOnly Property VOLLMBEA_DESC() As String
            Get
                Return VOLLMBEABER_Row.VALUE
            End Get
        End Property


#End Region

        End Class
#End Region

    End Class
#End Region

#Region "Table declaration"
    ''' <summary>
    ''' Child table with TableKind SingleRow. Its rows point at a BV_VOLLMIDBER row through REFPKEY,
    ''' and its VALUEDB and VALUE columns are the pair that the parent row's VOLLM property reads
    ''' and writes.
    ''' </summary>
    Public Class VOLLMIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is flagged IsPKey, but child rows created by VOLLMIDBER_Row get a GUID here instead
        ''' of their RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


        ''' <summary>
        ''' Used by Clone. It registers the columns only, like the main table's parameterless
        ''' constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VOLLMIDBER")

            AddColumns()

            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Registers this table under the BV_VOLLMIDBER parent. It creates no relation itself; the
        ''' parent constructor relates PKEY to this REFPKEY after this constructor returns.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
            MyBase.New("VOLLMIDBER", parentTable)

            AddColumns()

            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Starts the clone from the parameterless constructor, so it has no parent table before
        ''' InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_VOLLMIDBERView.VOLLMIDBERTable())
        End Function


        ''' <summary>
        ''' Add Columns
        ''' </summary>
        Protected Sub AddColumns()
            ' Same column order as the main table: key, reference and IDX first, then the VALUE
            ' columns.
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
        ''' Same key seeding as the main table. Callers such as VOLLMIDBER_Row may overwrite PKEY
        ''' afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' Returns an unattached VOLLMIDBERRow; the caller decides when to add it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' SingleRow matches the accessors on BV_VOLLMIDBERRow, which only ever use the
                ' first child per parent.
                Return PatConstants.enumTableKind.SingleRow
            End Get
        End Property

#Region "Row declaration"
        ''' <summary>
        ''' Typed row of VOLLMIDBERTable. Each property casts _container to VOLLMIDBERTable and uses
        ''' that table's column fields.
        ''' </summary>
        Public Class VOLLMIDBERRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VOLLMIDBERView.VOLLMIDBERTable)
                MyBase.New(table)
            End Sub


            REM Column:PKEY
            Public Property PKEY() As String
                Get
                    ' Every property in this row depends on this cast, so the row must belong to a
                    ' VOLLMIDBERTable.
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).PKEYColumn, value)
                End Set
            End Property


            REM Column:REFPKEY
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).REFPKEYColumn, value)
                End Set
            End Property


            REM Column:IDX
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).IDXColumn, value)
                End Set
            End Property


            REM Column:VALUE
            Public Property VALUE() As String
                Get
                    ' VALUE is the string returned by VOLLM_DESC, and it is also written by the
                    ' VOLLM setter.
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEColumn, value)
                End Set
            End Property


            REM Column:VALUEFIC
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEFICColumn, value)
                End Set
            End Property


            REM Column:VALUEQMODE
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property


            REM Column:VALUEINFOCONDPARAM
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            REM Column:VALUEDB
            Public Property VALUEDB() As String
                Get
                    ' VALUEDB is the string returned by VOLLM, and it is the first of the two
                    ' columns the VOLLM setter writes.
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
#End Region

#Region "Table declaration"
    ''' <summary>
    ''' Second child table, shaped exactly like VOLLMIDBERTable. The parent row reaches it through
    ''' VOLLMBEABER_Row, VOLLMBEA and VOLLMBEA_DESC.
    ''' </summary>
    Public Class VOLLMBEABERTable : Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the key column; REFPKEY must equal the owning BV_VOLLMIDBER row's PKEY for the
        ''' parent's index lookup to find it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


        ''' <summary>
        ''' Used by Clone. It adds columns but has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VOLLMBEABER")

            AddColumns()

            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Registers under the BV_VOLLMIDBER parent; the relation on REFPKEY is made by the parent
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
            MyBase.New("VOLLMBEABER", parentTable)

            AddColumns()

            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Same clone pattern as the other two tables in this file.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_VOLLMIDBERView.VOLLMBEABERTable())
        End Function


        ''' <summary>
        ''' Add Columns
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


        End Sub


        ''' <summary>
        ''' Seeds PKEY from RowIdentifier; VOLLMBEABER_Row then overwrites it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' Returns an unattached VOLLMBEABERRow with its key seeded.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VOLLMIDBERView.VOLLMBEABERTable.VOLLMBEABERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VOLLMIDBERView.VOLLMBEABERTable.VOLLMBEABERRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' SingleRow, consistent with VOLLMBEABER_Row taking only the first match.
                Return PatConstants.enumTableKind.SingleRow
            End Get
        End Property

#Region "Row declaration"
        ''' <summary>
        ''' Typed row of VOLLMBEABERTable. Its properties cast _container to VOLLMBEABERTable.
        ''' </summary>
        Public Class VOLLMBEABERRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VOLLMIDBERView.VOLLMBEABERTable)
                MyBase.New(table)
            End Sub

            REM Column:PKEY
            Public Property PKEY() As String
                Get
                    ' This cast is repeated in every property of this row.
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).PKEYColumn, value)
                End Set
            End Property


            REM Column:REFPKEY
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).REFPKEYColumn, value)
                End Set
            End Property


            REM Column:IDX
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).IDXColumn, value)
                End Set
            End Property


            REM Column:VALUE
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEColumn, value)
                End Set
            End Property


            REM Column:VALUEFIC
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEFICColumn, value)
                End Set
            End Property


            REM Column:VALUEQMODE
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEQMODEColumn, value)
                End Set
            End Property


            REM Column:VALUEINFOCONDPARAM
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            REM Column:VALUEDB
            Public Property VALUEDB() As String
                Get
                    ' VALUEDB is what VOLLMBEA returns; its setter writes it together with VALUE.
                    Return Me.Get(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BV_VOLLMIDBERView.VOLLMBEABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
#End Region

#End Region

#Region "Public Property Type = Column , Related Columns=Values Correspondent to RELATED_TO_Column"

        ''' <summary>
        ''' Combined view columns, each pairing a view column name with one column of the three
        ''' tables. They stay Nothing until CreateColumns assigns them, so the read-only properties
        ''' below and the row-view accessors need CreateColumns to have run.
        ''' </summary>
        Protected _BV_VOLLMIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BV_VOLLMIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BV_VOLLMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BV_VOLLMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BV_VOLLMIDBER_IDDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These five columns map to the VOLLMIDBER child table.
        ''' </summary>
        Protected _VOLLMIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VOLLMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These five columns map to the VOLLMBEABER child table.
        ''' </summary>
        Protected _VOLLMBEABER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VOLLMBEABER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VOLLMBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VOLLMBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VOLLMBEABER_VALUEDBColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Read-only accessors that BV_VOLLMIDBERRowView uses to find the view column behind each
        ''' of its properties.
        ''' </summary>
        Public ReadOnly Property BV_VOLLMIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_VOLLMIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BV_VOLLMIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_VOLLMIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BV_VOLLMIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_VOLLMIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BV_VOLLMIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_VOLLMIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BV_VOLLMIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_VOLLMIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMIDBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMBEABER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMBEABER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMBEABER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMBEABER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMBEABER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMBEABER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMBEABER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMBEABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VOLLMBEABER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VOLLMBEABER_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "Ctors"
        ''' <summary>
        ''' View over a whole BV_VOLLMIDBER table; CreateView uses this constructor when it gets no
        ''' parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_VOLLMIDBERTable)
            MyBase.New("ADRS_BV_VOLLMIDBER", mt)
        End Sub


        ''' <summary>
        ''' The four parent-row constructors mirror the typed branches in CreateView. Each passes
        ''' the parent row and relation on to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BV_VOLLMIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BV_VOLLMIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_VOLLMIDBERView.BV_VOLLMIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BV_VOLLMIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_VOLLMIDBERTable.BV_VOLLMIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BV_VOLLMIDBER", parentRow, relation)
        End Sub

#End Region

#Region "CreateColumns, NewRow, RowType"
        ''' <summary>
        ''' Builds the flat columns from the three tables found in _tables. Only ID through IDDB of
        ''' the main table and the VALUE columns of both children get view columns; PKEY, REFPKEY
        ''' and IDX of all three tables are not exposed.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Each table is fetched by its table name and cast to its typed class; a missing name
            ' or a wrong type fails here.
            Dim t_adrsbv_vollmidber As BV_VOLLMIDBERView.BV_VOLLMIDBERTable = CType(_tables.Value("BV_VOLLMIDBER"), BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
            ' t_adrsbv_vollmidberFLAGID holds the VOLLMIDBER table and t_adrsbv_vollmid the
            ' VOLLMBEABER table, despite the similar names.
            Dim t_adrsbv_vollmidberFLAGID As BV_VOLLMIDBERView.VOLLMIDBERTable = CType(_tables.Value("VOLLMIDBER"), BV_VOLLMIDBERView.VOLLMIDBERTable)
            Dim t_adrsbv_vollmid As BV_VOLLMIDBERView.VOLLMBEABERTable = CType(_tables.Value("VOLLMBEABER"), BV_VOLLMIDBERView.VOLLMBEABERTable)

            REM BV_VOLLMIDBER_ID
            _BV_VOLLMIDBER_IDColumn = New ModelColumn(Of String, String)("BV_VOLLMIDBER_ID", t_adrsbv_vollmidber.IDColumn)
            ' Each view column is assigned to its field and added to Columns right away, so field
            ' and column set stay in step.
            Columns.Add(_BV_VOLLMIDBER_IDColumn)

            REM BV_VOLLMIDBER_IDFIC
            _BV_VOLLMIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_VOLLMIDBER_IDFIC", t_adrsbv_vollmidber.IDFICColumn)
            Columns.Add(_BV_VOLLMIDBER_IDFICColumn)

            REM BV_VOLLMIDBER_IDQMODE
            _BV_VOLLMIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_VOLLMIDBER_IDQMODE", t_adrsbv_vollmidber.IDQMODEColumn)
            Columns.Add(_BV_VOLLMIDBER_IDQMODEColumn)

            REM BV_VOLLMIDBER_IDINFOCONDPARAM
            _BV_VOLLMIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_VOLLMIDBER_IDINFOCONDPARAM", t_adrsbv_vollmidber.IDINFOCONDPARAMColumn)
            Columns.Add(_BV_VOLLMIDBER_IDINFOCONDPARAMColumn)

            REM BV_VOLLMIDBER_IDDB
            _BV_VOLLMIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_VOLLMIDBER_IDDB", t_adrsbv_vollmidber.IDDBColumn)
            Columns.Add(_BV_VOLLMIDBER_IDDBColumn)

            REM VOLLMIDBER_VALUE
            _VOLLMIDBER_VALUEColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUE", t_adrsbv_vollmidberFLAGID.VALUEColumn)
            ' From here on the VOLLMIDBER child's columns are exposed, each view name prefixed
            ' with VOLLMIDBER_.
            Columns.Add(_VOLLMIDBER_VALUEColumn)

            REM VOLLMIDBER_VALUEFIC
            _VOLLMIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEFIC", t_adrsbv_vollmidberFLAGID.VALUEFICColumn)
            Columns.Add(_VOLLMIDBER_VALUEFICColumn)

            REM VOLLMIDBER_VALUEQMODE
            _VOLLMIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEQMODE", t_adrsbv_vollmidberFLAGID.VALUEQMODEColumn)
            Columns.Add(_VOLLMIDBER_VALUEQMODEColumn)

            REM VOLLMIDBER_VALUEINFOCONDPARAM
            _VOLLMIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEINFOCONDPARAM", t_adrsbv_vollmidberFLAGID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VOLLMIDBER_VALUEINFOCONDPARAMColumn)

            REM VOLLMIDBER_VALUEDB
            _VOLLMIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VOLLMIDBER_VALUEDB", t_adrsbv_vollmidberFLAGID.VALUEDBColumn)
            Columns.Add(_VOLLMIDBER_VALUEDBColumn)

            REM VOLLMBEABER_VALUE
            _VOLLMBEABER_VALUEColumn = New ModelColumn(Of String, String)("VOLLMBEABER_VALUE", t_adrsbv_vollmid.VALUEColumn)
            ' The remaining five columns come from the VOLLMBEABER table and use the VOLLMBEABER_
            ' prefix.
            Columns.Add(_VOLLMBEABER_VALUEColumn)

            REM VOLLMBEABER_VALUEFIC
            _VOLLMBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("VOLLMBEABER_VALUEFIC", t_adrsbv_vollmid.VALUEFICColumn)
            Columns.Add(_VOLLMBEABER_VALUEFICColumn)

            REM VOLLMBEABER_VALUEQMODE
            _VOLLMBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VOLLMBEABER_VALUEQMODE", t_adrsbv_vollmid.VALUEQMODEColumn)
            Columns.Add(_VOLLMBEABER_VALUEQMODEColumn)

            REM VOLLMBEABER_VALUEINFOCONDPARAM
            _VOLLMBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VOLLMBEABER_VALUEINFOCONDPARAM", t_adrsbv_vollmid.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VOLLMBEABER_VALUEINFOCONDPARAMColumn)

            REM VOLLMBEABER_VALUEDB
            _VOLLMBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("VOLLMBEABER_VALUEDB", t_adrsbv_vollmid.VALUEDBColumn)
            Columns.Add(_VOLLMBEABER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Wraps a table row in a BV_VOLLMIDBERRowView. The cast fails if innerRow is not a
        ''' BV_VOLLMIDBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_VOLLMIDBERRowView(Me, CType(innerRow, BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the wrapper class that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VOLLMIDBERView.BV_VOLLMIDBERRowView)
            End Get
        End Property

#End Region

        Partial Public Class BV_VOLLMIDBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Property Type = Column , Related Columns=List of Values Correspondent to RELATED_TO_Column"

            ''' <summary>
            ''' Row-view properties cast _container to BV_VOLLMIDBERView and go through the combined
            ''' columns. Each display name is the underlying column name, except that VALUE columns
            ''' are shown with a _DESC suffix and VALUEDB columns under the bare child table name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
             Public Property BV_VOLLMIDBER_ID() As String
                Get
                    ' Reads through the combined column that CreateColumns built; it fails if that
                    ' column is still Nothing.
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDFIC")> _
             Public Property BV_VOLLMIDBER_IDFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDQMODE")> _
             Public Property BV_VOLLMIDBER_IDQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
             Public Property BV_VOLLMIDBER_IDINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDDB")> _
             Public Property BV_VOLLMIDBER_IDDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).BV_VOLLMIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as VOLLMIDBER_DESC, matching the role that VOLLM_DESC gives this VALUE
            ''' column on the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("VOLLMIDBER_DESC")> _
             Public Property VOLLMIDBER_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing here changes VALUE without touching VALUEDB, so VOLLM_DESC and VOLLM
                    ' can then differ.
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VOLLMIDBER_VALUEFIC")> _
             Public Property VOLLMIDBER_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VOLLMIDBER_VALUEQMODE")> _
             Public Property VOLLMIDBER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VOLLMIDBER_VALUEINFOCONDPARAM")> _
             Public Property VOLLMIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as VOLLMIDBER, the same column that the table row's VOLLM property reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("VOLLMIDBER")> _
             Public Property VOLLMIDBER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Unlike the VOLLM setter, this writes VALUEDB alone, with no Compare.String
                    ' check and no matching VALUE write.
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as VOLLMBEABER_DESC, the VALUE column that VOLLMBEA_DESC returns.
            ''' </summary>
            <System.ComponentModel.DisplayName("VOLLMBEABER_DESC")> _
             Public Property VOLLMBEABER_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VOLLMBEABER_VALUEFIC")> _
             Public Property VOLLMBEABER_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VOLLMBEABER_VALUEQMODE")> _
             Public Property VOLLMBEABER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VOLLMBEABER_VALUEINFOCONDPARAM")> _
             Public Property VOLLMBEABER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as VOLLMBEABER, the VALUEDB column that VOLLMBEA reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("VOLLMBEABER")> _
             Public Property VOLLMBEABER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB only; VALUE keeps its earlier content, so VOLLMBEA_DESC may
                    ' no longer match VOLLMBEA.
                    MyBase.Set(Of String)(CType(_container, BV_VOLLMIDBERView).VOLLMBEABER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

        End Class

End Class

End Namespace
