' Builds a flattened view over an AKTEST03 record and its two child tables, BETRAGID and
' BETRAGEINHEIT, together with the typed tables and rows behind them. AKTEST03Table is built under
' an AKTE parent table, creates both child tables and relates its PKEY to their REFPKEY. Its
' CreateView picks the AKTEST03View constructor that matches the parent row's type. The view's
' CreateColumns takes the three tables from the shared table collection and exposes two main-table
' columns plus five columns from each child as one row shape, which AKTEST03RowView reads and
' writes through the view. On the table side, AKTEST03Row reaches each child through a lookup that
' creates the child row on first access, so each value-and-text pair behaves like a plain field of
' the main row.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEST03View

    Inherits ObroFen.Data.Specialized.ModelView


#Region "Constructors"

    ''' <summary>
    ''' Builds a view over the table with no parent row; CreateView uses this when it gets no parent
    ''' row. Every constructor passes the same view name "AKTE_AKTEST03".
    ''' </summary>
    Public Sub New(mt As AKTEST03Table)
        MyBase.New("AKTE_AKTEST03", mt)

    End Sub

    ''' <summary>
    ''' Scopes the view to a parent AKTE row view through the given relation. The constructors below
    ''' do the same for the other parent row kinds that CreateView recognizes.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST03", parentRow, relation)

    End Sub

    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST03", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Accepts an AKTEST03 row view or row as parent, so a view of this type can also be opened
    ''' under a row of its own type when a relation is supplied.
    ''' </summary>
    Public Sub New(parentRow As AKTEST03RowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST03", parentRow, relation)

    End Sub

    Public Sub New(parentRow As AKTEST03Table.AKTEST03Row, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST03", parentRow, relation)

    End Sub

#End Region

#Region "Columns"

    ''' <summary>
    ''' Assembles the flat column set of the view. The three tables are taken from the base class's
    ''' table collection by the names their constructors register ("AKTEST03", "BETRAGID",
    ''' "BETRAGEINHEIT"), and the DirectCast throws if a table of another type is stored under a
    ''' name. Columns are added in the order main table, BETRAGID, BETRAGEINHEIT.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mainTable = DirectCast(Me._tables.Value("AKTEST03"), AKTEST03Table)


        Dim betragIdTable = DirectCast(Me._tables.Value("BETRAGID"), BETRAGIDTable)

        Dim betragEinheitTable = DirectCast(Me._tables.Value("BETRAGEINHEIT"), BETRAGEINHEITTable)


        ' Each view column wraps a source column under a prefixed name and repeats its default:
        ' Decimal.Zero here, DateTime.MinValue for the date and Nothing for every string column
        ' below. The third argument is Nothing for all of them.
        Me._AKTEST03_BETRAGWERTColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST03_BETRAGWERT", mainTable.BETRAGWERTColumn, Nothing, Decimal.Zero)
        MyBase.Columns.Add(Me._AKTEST03_BETRAGWERTColumn)
        Me._AKTEST03_BETRAGDATUMColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST03_BETRAGDATUM", mainTable.BETRAGDATUMColumn, Nothing, DateTime.MinValue)
        MyBase.Columns.Add(Me._AKTEST03_BETRAGDATUMColumn)


        ' The BETRAGID columns carry the table name as prefix because both child tables have the
        ' same five columns, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, which
        ' would otherwise collide with the BETRAGEINHEIT ones added next.
        Me._BETRAGID_VALUEColumn = New ModelColumn(Of String, String)("BETRAGID_VALUE", betragIdTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGID_VALUEColumn)
        Me._BETRAGID_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGID_VALUEFIC", betragIdTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGID_VALUEFICColumn)
        Me._BETRAGID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGID_VALUEQMODE", betragIdTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGID_VALUEQMODEColumn)
        Me._BETRAGID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGID_VALUEINFOCONDPARAM", betragIdTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGID_VALUEINFOCONDPARAMColumn)
        Me._BETRAGID_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGID_VALUEDB", betragIdTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGID_VALUEDBColumn)


        ' The same five columns again, taken from the BETRAGEINHEIT table.
        Me._BETRAGEINHEIT_VALUEColumn = New ModelColumn(Of String, String)("BETRAGEINHEIT_VALUE", betragEinheitTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGEINHEIT_VALUEColumn)
        Me._BETRAGEINHEIT_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGEINHEIT_VALUEFIC", betragEinheitTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGEINHEIT_VALUEFICColumn)
        Me._BETRAGEINHEIT_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGEINHEIT_VALUEQMODE", betragEinheitTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGEINHEIT_VALUEQMODEColumn)
        Me._BETRAGEINHEIT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGEINHEIT_VALUEINFOCONDPARAM", betragEinheitTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGEINHEIT_VALUEINFOCONDPARAMColumn)
        Me._BETRAGEINHEIT_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGEINHEIT_VALUEDB", betragEinheitTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(Me._BETRAGEINHEIT_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' The backing fields are assigned only in CreateColumns. Until that has run, each property
    ''' here returns Nothing, and the row view accessors pass that Nothing on to Get and Set.
    ''' </summary>
    Protected _AKTEST03_BETRAGWERTColumn As ModelColumn(Of Decimal, Decimal)
    Public ReadOnly Property AKTEST03_BETRAGWERTColumn As ModelColumn(Of Decimal, Decimal)
        Get
            Return Me._AKTEST03_BETRAGWERTColumn
        End Get
    End Property

    Protected _AKTEST03_BETRAGDATUMColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property AKTEST03_BETRAGDATUMColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return Me._AKTEST03_BETRAGDATUMColumn
        End Get
    End Property


    Protected _BETRAGID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGID_VALUEColumn
        End Get
    End Property

    Protected _BETRAGID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGID_VALUEFICColumn
        End Get
    End Property

    Protected _BETRAGID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGID_VALUEQMODEColumn
        End Get
    End Property

    Protected _BETRAGID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _BETRAGID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGID_VALUEDBColumn
        End Get
    End Property

    Protected _BETRAGEINHEIT_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGEINHEIT_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGEINHEIT_VALUEColumn
        End Get
    End Property

    Protected _BETRAGEINHEIT_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGEINHEIT_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGEINHEIT_VALUEFICColumn
        End Get
    End Property

    Protected _BETRAGEINHEIT_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGEINHEIT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGEINHEIT_VALUEQMODEColumn
        End Get
    End Property

    Protected _BETRAGEINHEIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGEINHEIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGEINHEIT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _BETRAGEINHEIT_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BETRAGEINHEIT_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._BETRAGEINHEIT_VALUEDBColumn
        End Get
    End Property

#End Region

#Region "Rows"

    ''' <summary>
    ''' Wraps a base row into the typed row view. The DirectCast requires the inner row to be an
    ''' AKTEST03Row, such as AKTEST03Table.NewRow creates; a row of another table throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST03RowView(Me, DirectCast(innerRow, AKTEST03Table.AKTEST03Row))
    End Function

    Partial Public Class AKTEST03RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Every accessor of this row view fetches its column from the owning view, the container
        ''' cast to AKTEST03View, and narrows it from ModelColumn(Of T, T) to ModelColumn(Of T) for
        ''' the base Get and Set. The container must therefore be an AKTEST03View whose
        ''' CreateColumns has run. DisplayName supplies the caption that component-model consumers
        ''' such as grids show.
        ''' </summary>
        <System.ComponentModel.DisplayName("BETRAGWERT")>
        Public Property AKTEST03_BETRAGWERT As Decimal
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).AKTEST03_BETRAGWERTColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).AKTEST03_BETRAGWERTColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGDATUM")>
        Public Property AKTEST03_BETRAGDATUM As DateTime
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).AKTEST03_BETRAGDATUMColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).AKTEST03_BETRAGDATUMColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property


        ''' <summary>
        ''' The captions swap names: the VALUE column is shown as BETRAGID_DESC and VALUEDB below as
        ''' BETRAGID. This matches AKTEST03Row, where BETRAGID returns VALUEDB and BETRAGID_DESC
        ''' returns VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("BETRAGID_DESC")>
        Public Property BETRAGID_VALUE As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGID_VALUEFIC")>
        Public Property BETRAGID_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGID_VALUEQMODE")>
        Public Property BETRAGID_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGID_VALUEINFOCONDPARAM")>
        Public Property BETRAGID_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Captioned with the bare child table name because VALUEDB is the column that
        ''' AKTEST03Row.BETRAGID reads and writes.
        ''' </summary>
        <System.ComponentModel.DisplayName("BETRAGID")>
        Public Property BETRAGID_VALUEDB As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' This setter writes VALUEDB only. The table row's BETRAGID setter also copies the
                ' new text into VALUE, but this accessor does not.
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGID_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same caption scheme as for BETRAGID: VALUE appears as BETRAGEINHEIT_DESC and VALUEDB
        ''' below as BETRAGEINHEIT.
        ''' </summary>
        <System.ComponentModel.DisplayName("BETRAGEINHEIT_DESC")>
        Public Property BETRAGEINHEIT_VALUE As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGEINHEIT_VALUEFIC")>
        Public Property BETRAGEINHEIT_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGEINHEIT_VALUEQMODE")>
        Public Property BETRAGEINHEIT_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGEINHEIT_VALUEINFOCONDPARAM")>
        Public Property BETRAGEINHEIT_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BETRAGEINHEIT")>
        Public Property BETRAGEINHEIT_VALUEDB As String
            Get
                Return Me.Get(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writes VALUEDB alone and leaves BETRAGEINHEIT_VALUE untouched, unlike
                ' AKTEST03Row.BETRAGEINHEIT.
                Me.Set(DirectCast(DirectCast(Me._container, AKTEST03View).BETRAGEINHEIT_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

#End Region

#Region "Tables"

    ''' <summary>
    ''' Tells the base class which row type this view produces, matching the wrapper that NewRow
    ''' creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKTEST03RowView)
        End Get
    End Property

    ''' <summary>
    ''' Main table of the group. Its rows are keyed by PKEY, and the child tables point back to a
    ''' row through their REFPKEY.
    ''' </summary>
    Public Class AKTEST03Table
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Constructors + Initialization"

        ''' <summary>
        ''' Used by Clone in this file. It adds the columns but creates neither child tables nor
        ''' relations itself.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST03")

            ' Initialisiere Spalten
            AddColumns()

            ' InitClass runs last, after the columns are registered; in the other constructor the
            ' child tables and relations are also in place by then.
            Me.InitClass()
            ' Init base
        End Sub

        ''' <summary>
        ''' Used when the table sits under an AKTE parent table. The columns can be added right
        ''' after MyBase.New because Visual Basic runs the ReadOnly column field initializers after
        ''' the base constructor call. The order of steps matters: columns first, then child tables,
        ''' then relations, since each relation pairs this table's PKEY with the REFPKEY column of a
        ''' child table found by name.
        ''' </summary>
        Public Sub New(parentTable As BaseTypes.PO.AKTE.AKTEView.AKTETable)
            MyBase.New("AKTEST03", parentTable)

            ' Initialisiere Spalten
            AddColumns()

            ' Initialisiere Kindtabellen
            CreateChildTables()
            ' Relationen auf Kindtabellen definieren
            MyBase.CreateRelation("AKTEST03_BETRAGID", MyBase.Columns.Column("PKEY"), MyBase.Column("BETRAGID", "REFPKEY"), True)
            ' Both relations join on this table's PKEY, the same key that BETRAGID_Row and
            ' BETRAGEINHEIT_Row use to find child rows through REFPKEY.
            MyBase.CreateRelation("AKTEST03_BETRAGEINHEIT", MyBase.Columns.Column("PKEY"), MyBase.Column("BETRAGEINHEIT", "REFPKEY"), True)

            Me.InitClass()
            ' Init base
        End Sub

        ''' <summary>
        ''' Creates an empty instance through the protected constructor and hands it to the base
        ''' InitClone, so the clone never passes through the parent-table constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEST03Table())
        End Function

        ''' <summary>
        ''' Registers the column fields in this order, the primary key column first.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.USERDATZUIDBERColumn)
            Me.Columns.Add(Me.USERDATAENIDBERColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.BETRAGWERTColumn)
            Me.Columns.Add(Me.BETRAGDATUMColumn)

        End Sub

        ''' <summary>
        ''' Each child table receives this table as its parent, which its constructor passes to the
        ''' base ModelTable together with its name. A subclass can override this step, but the
        ''' constructor still creates relations to tables named BETRAGID and BETRAGEINHEIT
        ''' afterwards.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Initialisiere Kindtabellen
            Dim idTable As BETRAGIDTable = New BETRAGIDTable(Me)
            Dim einheitTable As BETRAGEINHEITTable = New BETRAGEINHEITTable(Me)

        End Sub

#End Region

#Region "Columns"

        ''' <summary>
        ''' String columns default to Nothing, IDX to 0, BETRAGWERT to Decimal.Zero and BETRAGDATUM
        ''' to DateTime.MinValue; the view repeats the last two defaults. Only PKEY is flagged as
        ''' primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly BETRAGWERTColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("BETRAGWERT", Decimal.Zero)
        Public ReadOnly BETRAGDATUMColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("BETRAGDATUM", DateTime.MinValue)

#End Region

#Region "Views"

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of the parent row. With no parent row
        ''' the view is unscoped and parentRelation is ignored. Each of the four known row kinds
        ''' gives a view scoped to that row through parentRelation, and any other type goes to the
        ''' base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST03View(Me)
            ElseIf TypeOf parentRow Is BaseTypes.PO.AKTE.AKTEView.AKTERowView Then
                Return New AKTEST03View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is BaseTypes.PO.AKTE.AKTEView.AKTETable.AKTERow Then
                Return New AKTEST03View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST03View.AKTEST03RowView Then
                Return New AKTEST03View(DirectCast(parentRow, AKTEST03View.AKTEST03RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST03Table.AKTEST03Row Then
                Return New AKTEST03View(DirectCast(parentRow, AKTEST03Table.AKTEST03Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#End Region

#Region "Rows"

        ''' <summary>
        ''' Seeds the primary key of each new row with its RowIdentifier, so the row has a key as
        ''' soon as NewRow returns.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Only creates and keys the row. Adding it to the table is a separate AddRow call, as the
        ''' child lookups below show.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST03Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST03Row)
            End Get
        End Property

        ''' <summary>
        ''' This table reports kind TAB, while both child tables report DAT.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TAB
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the main table. The plain properties go through the table's column fields,
        ''' while the BETRAG properties reach into the child tables.
        ''' </summary>
        Public Class AKTEST03Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As AKTEST03Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AKTEST03Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AKTEST03Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AKTEST03Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AKTEST03Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, AKTEST03Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, AKTEST03Table).IDXColumn, value)
                End Set
            End Property
            Public Property BETRAGWERT As Decimal
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).BETRAGWERTColumn)
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(DirectCast(_container, AKTEST03Table).BETRAGWERTColumn, value)
                End Set
            End Property
            Public Property BETRAGDATUM As DateTime
                Get
                    Return Me.Get(DirectCast(_container, AKTEST03Table).BETRAGDATUMColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(DirectCast(_container, AKTEST03Table).BETRAGDATUMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Returns this row's BETRAGID child row and creates it if it is missing, so even a
            ''' read can add a row. Example: a row with PKEY "A" and no child gets, on its first
            ''' read of BETRAGID, a new child with REFPKEY "A" and every value column Nothing, and
            ''' the read returns Nothing.
            ''' </summary>
            Public ReadOnly Property BETRAGID_Row As BETRAGIDTable.BETRAGIDRow
                Get
                    ' Resolves the child table by name; the cast assumes it is a BETRAGIDTable.
                    Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("BETRAGID"), BETRAGIDTable)

                    ' Looks up the child rows whose REFPKEY equals this row's PKEY through the
                    ' table's REFPKEY index. If several rows share that key, the first one is
                    ' returned.
                    Dim rc = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If (rc.Count <> 0) Then
                        Return DirectCast(rc(0), BETRAGIDTable.BETRAGIDRow)
                    Else
                        ' NewRow has already keyed the row with its RowIdentifier. That key is
                        ' replaced by a GUID in format N, 32 hex digits without hyphens, before
                        ' the row is added.
                        Dim result = DirectCast(ct.NewRow(), BETRAGIDTable.BETRAGIDRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY is copied only once, here. If this row's PKEY changes later, the
                        ' existing child no longer matches, and the next access creates another
                        ' one.
                        result.REFPKEY = Me.PKEY
                        ct.AddRow(result)
                        Return result
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Exposes the child's VALUEDB as if it were a column of this row.
            ''' </summary>
            Public Property BETRAGID As String
                Get
                    Return BETRAGID_Row.VALUEDB
                End Get

                Set(value As String)
                    With BETRAGID_Row
                        ' Writes only when the new value differs from VALUEDB according to
                        ' CommonFunctions.Compare.String, and then sets VALUE to the same text.
                        ' Example: with VALUEDB "X" and VALUE "Text X", setting "Y" leaves both at
                        ' "Y", while setting "X" again changes nothing and keeps "Text X".
                        If (Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Has no access modifier, so it is Public by default. Returns the child's VALUE, which
            ''' the setter above overwrites with the raw value on each change; like BETRAGID, it
            ''' creates the child row if it is absent.
            ''' </summary>
            ReadOnly Property BETRAGID_DESC As String
                Get
                    Return BETRAGID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Uses the same create-on-demand lookup as BETRAGID_Row, against the BETRAGEINHEIT
            ''' child table. The first-match, GUID-key and one-time REFPKEY copy rules apply the
            ''' same way.
            ''' </summary>
            Public ReadOnly Property BETRAGEINHEIT_Row As BETRAGEINHEITTable.BETRAGEINHEITRow
                Get
                    Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("BETRAGEINHEIT"), BETRAGEINHEITTable)

                    Dim rc = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If (rc.Count <> 0) Then
                        Return DirectCast(rc(0), BETRAGEINHEITTable.BETRAGEINHEITRow)
                    Else
                        Dim result = DirectCast(ct.NewRow(), BETRAGEINHEITTable.BETRAGEINHEITRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ct.AddRow(result)
                        Return result
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes BETRAGEINHEIT_Row.VALUEDB, creating the child row on first access.
            ''' </summary>
            Public Property BETRAGEINHEIT As String
                Get
                    Return BETRAGEINHEIT_Row.VALUEDB
                End Get

                Set(value As String)
                    With BETRAGEINHEIT_Row
                        ' Same rule as for BETRAGID: a value equal under Compare.String is
                        ' skipped, and a changed one is written to both VALUEDB and VALUE.
                        If (Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Public by default. Returns the unit child's VALUE and may create the child row.
            ''' </summary>
            ReadOnly Property BETRAGEINHEIT_DESC As String
                Get
                    Return BETRAGEINHEIT_Row.VALUE
                End Get
            End Property


        End Class

#End Region

    End Class

    ''' <summary>
    ''' Child table holding the BETRAGID data of an AKTEST03 row, linked back through REFPKEY; it
    ''' has no children of its own. AKTEST03Row.BETRAGID reads its VALUEDB and BETRAGID_DESC reads
    ''' its VALUE.
    ''' </summary>
    Public Class BETRAGIDTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Constructors + Initialization"

        ''' <summary>
        ''' Used by Clone. Unlike the other constructor, it attaches the table to no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BETRAGID")

            ' Initialisiere Spalten
            AddColumns()

            Me.InitClass()
            ' Init base
        End Sub

        ''' <summary>
        ''' Called from AKTEST03Table.CreateChildTables. The name passed here is the one that the
        ''' parent's relation, GetSafeChildTableProperties and the view's CreateColumns use to find
        ''' this table.
        ''' </summary>
        Public Sub New(parentTable As BaseTypes.PO.AKTE.AKTEST03View.AKTEST03Table)
            MyBase.New("BETRAGID", parentTable)

            ' Initialisiere Spalten
            AddColumns()


            Me.InitClass()
            ' Init base
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BETRAGIDTable())
        End Function

        ''' <summary>
        ''' Uses the same columns in the same order as BETRAGEINHEITTable, which lets the view treat
        ''' both children alike.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)

        End Sub


#End Region

#Region "Columns"

        ''' <summary>
        ''' Every value column is a string defaulting to Nothing; only IDX has a default of 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Rows"

        ''' <summary>
        ''' Keys a new row with its RowIdentifier, just like the main table. A row created through
        ''' AKTEST03Row.BETRAGID_Row has that key replaced by a GUID right afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BETRAGIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BETRAGIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports DAT, unlike the main table's TAB.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DAT
            End Get
        End Property

        ''' <summary>
        ''' Typed child row. Each property goes through the matching column field of the owning
        ''' table, so the row's container must be a BETRAGIDTable for the DirectCast to succeed.
        ''' </summary>
        Public Class BETRAGIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As BETRAGIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, BETRAGIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' AKTEST03Row.BETRAGID returns this column. Writing it directly here leaves VALUE as
            ''' it was, unlike the parent row's setter.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGIDTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

#End Region

    End Class

    ''' <summary>
    ''' Child table for BETRAGEINHEIT, built the same way as BETRAGIDTable.
    ''' AKTEST03Row.BETRAGEINHEIT reads its VALUEDB and BETRAGEINHEIT_DESC reads its VALUE.
    ''' </summary>
    Public Class BETRAGEINHEITTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Constructors + Initialization"

        ''' <summary>
        ''' Used by Clone and attaches the table to no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BETRAGEINHEIT")

            ' Initialisiere Spalten
            AddColumns()

            Me.InitClass()
            ' Init base
        End Sub

        ''' <summary>
        ''' Registers the table under the name BETRAGEINHEIT, which the parent's relation, the
        ''' parent row's child lookup and the view's CreateColumns all use.
        ''' </summary>
        Public Sub New(parentTable As BaseTypes.PO.AKTE.AKTEST03View.AKTEST03Table)
            MyBase.New("BETRAGEINHEIT", parentTable)

            ' Initialisiere Spalten
            AddColumns()


            Me.InitClass()
            ' Init base
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BETRAGEINHEITTable())
        End Function

        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)

        End Sub


#End Region

#Region "Columns"

        ''' <summary>
        ''' Same definitions and defaults as the BETRAGIDTable columns: strings default to Nothing
        ''' and IDX to 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Rows"

        ''' <summary>
        ''' Seeds the key from RowIdentifier. BETRAGEINHEIT_Row replaces it with a GUID for the rows
        ''' it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BETRAGEINHEITRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BETRAGEINHEITRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports DAT, like BETRAGIDTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DAT
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the unit child table. Its properties go through the column fields of the
        ''' owning BETRAGEINHEITTable.
        ''' </summary>
        Public Class BETRAGEINHEITRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As BETRAGEINHEITTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' AKTEST03Row.BETRAGEINHEIT reads this column. A direct write here leaves VALUE
            ''' unchanged.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, BETRAGEINHEITTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BETRAGEINHEITTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

#End Region

    End Class

#End Region


End Class

End Namespace
