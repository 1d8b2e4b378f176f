' Models one record kind that hangs off an ADRS row as a base table plus four child tables,
' together with a view that flattens the children into a single row shape. The base table's public
' constructor builds the children and relates its PKEY to each child's REFPKEY. Its rows reach
' their child rows lazily, through find-or-create getters keyed on that link. Convenience
' properties on the base row write a child's VALUEDB and VALUE together, and only when the value
' has changed. The view looks up the child tables by name in CreateColumns, pairs their value
' columns with its own, and hands out row views whose display names line up with the base row's
' convenience properties.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.P6.ADRS
''' <summary>
''' Flattened view over the four child tables. Each view column gets a name made of the child table
''' name, an underscore and the child column name, and is paired with that child column. All five
''' constructors register the same view name, "ADRS_BV_ANSPGRLFDNRBER". They differ only in whether
''' the view covers the base table as a whole or is scoped to a parent row through a relation, and
''' CreateView in the base table picks among them.
''' </summary>
Public Class BV_ANSPGRLFDNRBERView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Typed handles to the view columns, five per child table in the order VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, twenty in all. They are assigned only in
    ''' CreateColumns, so they stay Nothing until that override has run.
    ''' </summary>
    Protected _ANSPGRLFDNRBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Second group, backed by the ANSPGRMITGLBER child table; the same five column suffixes recur
    ''' in every group.
    ''' </summary>
    Protected _ANSPGRMITGLBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Third group, backed by the ANSPGRKRZNAMEBER child table.
    ''' </summary>
    Protected _ANSPGRKRZNAMEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fourth group, backed by the ANSPGRANSAUFBBER child table.
    ''' </summary>
    Protected _ANSPGRANSAUFBBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Unscoped form over the given base table; CreateView passes Me here when it receives no
    ''' parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ANSPGRLFDNRBERTable)
        MyBase.New("ADRS_BV_ANSPGRLFDNRBER", mt)
    End Sub

    ''' <summary>
    ''' Scoped forms: the four overloads below differ only in the static type of the parent row, so
    ''' CreateView can hand over each recognised row kind after a single cast. The parent row and
    ''' the relation go to the base view unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New("ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes the ADRS table row itself rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
        MyBase.New("ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row view of this same view type as parent, so a view of this kind can also be opened
    ''' beneath one of its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ANSPGRLFDNRBERRowView, ByVal relation As ModelRelation)
        MyBase.New("ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as above, for a plain row of the base table.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow, ByVal relation As ModelRelation)
        MyBase.New("ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the four child tables by name in _tables and wraps five columns of each in view
    ''' columns. The names must equal the ones the child tables pass to their base constructors, for
    ''' example "ANSPGRMITGLBER", and each DirectCast requires the stored table to be of the
    ''' matching child type. The children's PKEY, REFPKEY and IDX are not mapped, so the view
    ''' carries value columns only.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim ANSPGRLFDNRBER As ANSPGRLFDNRBERTable = DirectCast(_tables.Value("ANSPGRLFDNRBER"), ANSPGRLFDNRBERTable)
        Dim ANSPGRMITGLBER As ANSPGRMITGLBERTable = DirectCast(_tables.Value("ANSPGRMITGLBER"), ANSPGRMITGLBERTable)
        Dim ANSPGRKRZNAMEBER As ANSPGRKRZNAMEBERTable = DirectCast(_tables.Value("ANSPGRKRZNAMEBER"), ANSPGRKRZNAMEBERTable)
        Dim ANSPGRANSAUFBBER As ANSPGRANSAUFBBERTable = DirectCast(_tables.Value("ANSPGRANSAUFBBER"), ANSPGRANSAUFBBERTable)

        'ANSPGRLFDNRBER.VALUE
        _ANSPGRLFDNRBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUE", ANSPGRLFDNRBER.VALUEColumn)
        ' Adding the column makes it part of the view, while the field assigned just above keeps a
        ' typed handle to the same object for the property getters. Example: view column
        ' ANSPGRLFDNRBER_VALUE reads the VALUE column of the ANSPGRLFDNRBER child table.
        Columns.Add(_ANSPGRLFDNRBER_VALUEColumn)

        'ANSPGRLFDNRBER.VALUEFIC
        _ANSPGRLFDNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEFIC", ANSPGRLFDNRBER.VALUEFICColumn)
        ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM follow the same mapping: the view name is
        ' the child table name, an underscore and the child column name.
        Columns.Add(_ANSPGRLFDNRBER_VALUEFICColumn)

        'ANSPGRLFDNRBER.VALUEQMODE
        _ANSPGRLFDNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEQMODE", ANSPGRLFDNRBER.VALUEQMODEColumn)
        Columns.Add(_ANSPGRLFDNRBER_VALUEQMODEColumn)

        'ANSPGRLFDNRBER.VALUEINFOCONDPARAM
        _ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEINFOCONDPARAM", ANSPGRLFDNRBER.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn)

        'ANSPGRLFDNRBER.VALUEDB
        _ANSPGRLFDNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEDB", ANSPGRLFDNRBER.VALUEDBColumn)
        ' VALUEDB is the column the base row's ANSPGRLFDNR property reads and writes; the row view
        ' labels this view column with the bare name ANSPGRLFDNRBER.
        Columns.Add(_ANSPGRLFDNRBER_VALUEDBColumn)

        'ANSPGRMITGLBER.VALUE
        _ANSPGRMITGLBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUE", ANSPGRMITGLBER.VALUEColumn)
        ' From here the same five-column pattern repeats for the next child table; columns are
        ' added grouped by table, VALUE first and VALUEDB last.
        Columns.Add(_ANSPGRMITGLBER_VALUEColumn)

        'ANSPGRMITGLBER.VALUEFIC
        _ANSPGRMITGLBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEFIC", ANSPGRMITGLBER.VALUEFICColumn)
        Columns.Add(_ANSPGRMITGLBER_VALUEFICColumn)

        'ANSPGRMITGLBER.VALUEQMODE
        _ANSPGRMITGLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEQMODE", ANSPGRMITGLBER.VALUEQMODEColumn)
        Columns.Add(_ANSPGRMITGLBER_VALUEQMODEColumn)

        'ANSPGRMITGLBER.VALUEINFOCONDPARAM
        _ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEINFOCONDPARAM", ANSPGRMITGLBER.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn)

        'ANSPGRMITGLBER.VALUEDB
        _ANSPGRMITGLBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEDB", ANSPGRMITGLBER.VALUEDBColumn)
        ' Closes the ANSPGRMITGLBER group; its VALUEDB backs the base row's ANSPGRMITGL property.
        Columns.Add(_ANSPGRMITGLBER_VALUEDBColumn)

        'ANSPGRKRZNAMEBER.VALUE
        _ANSPGRKRZNAMEBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUE", ANSPGRKRZNAMEBER.VALUEColumn)
        ' ANSPGRKRZNAMEBER group, built from the third table fetched at the top of this method.
        Columns.Add(_ANSPGRKRZNAMEBER_VALUEColumn)

        'ANSPGRKRZNAMEBER.VALUEFIC
        _ANSPGRKRZNAMEBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEFIC", ANSPGRKRZNAMEBER.VALUEFICColumn)
        Columns.Add(_ANSPGRKRZNAMEBER_VALUEFICColumn)

        'ANSPGRKRZNAMEBER.VALUEQMODE
        _ANSPGRKRZNAMEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEQMODE", ANSPGRKRZNAMEBER.VALUEQMODEColumn)
        Columns.Add(_ANSPGRKRZNAMEBER_VALUEQMODEColumn)

        'ANSPGRKRZNAMEBER.VALUEINFOCONDPARAM
        _ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEINFOCONDPARAM", ANSPGRKRZNAMEBER.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn)

        'ANSPGRKRZNAMEBER.VALUEDB
        _ANSPGRKRZNAMEBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEDB", ANSPGRKRZNAMEBER.VALUEDBColumn)
        Columns.Add(_ANSPGRKRZNAMEBER_VALUEDBColumn)

        'ANSPGRANSAUFBBER.VALUE
        _ANSPGRANSAUFBBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUE", ANSPGRANSAUFBBER.VALUEColumn)
        ' ANSPGRANSAUFBBER group, the last of the four; after it the view holds twenty columns.
        Columns.Add(_ANSPGRANSAUFBBER_VALUEColumn)

        'ANSPGRANSAUFBBER.VALUEFIC
        _ANSPGRANSAUFBBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEFIC", ANSPGRANSAUFBBER.VALUEFICColumn)
        Columns.Add(_ANSPGRANSAUFBBER_VALUEFICColumn)

        'ANSPGRANSAUFBBER.VALUEQMODE
        _ANSPGRANSAUFBBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEQMODE", ANSPGRANSAUFBBER.VALUEQMODEColumn)
        Columns.Add(_ANSPGRANSAUFBBER_VALUEQMODEColumn)

        'ANSPGRANSAUFBBER.VALUEINFOCONDPARAM
        _ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEINFOCONDPARAM", ANSPGRANSAUFBBER.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn)

        'ANSPGRANSAUFBBER.VALUEDB
        _ANSPGRANSAUFBBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEDB", ANSPGRANSAUFBBER.VALUEDBColumn)
        ' Last Add. Adding or removing a column here needs the same change to the matching field,
        ' accessor and row view property, because the row view reaches columns only through those
        ' accessors.
        Columns.Add(_ANSPGRANSAUFBBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Accessors hand out the column objects built in CreateColumns. Each row view property casts
    ''' its container to this view and goes through one of them to read or write its cell. Before
    ''' CreateColumns has run they return Nothing.
    ''' </summary>
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRLFDNRBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRLFDNRBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRLFDNRBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' VALUEDB handle of the first group, read by the row view's ANSPGRLFDNRBER_VALUEDB property.
    ''' </summary>
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRLFDNRBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessors for the ANSPGRMITGLBER group, same pattern as above.
    ''' </summary>
    Public ReadOnly Property ANSPGRMITGLBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRMITGLBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRMITGLBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRMITGLBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRMITGLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRMITGLBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRMITGLBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRMITGLBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessors for the ANSPGRKRZNAMEBER group.
    ''' </summary>
    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRKRZNAMEBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRKRZNAMEBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRKRZNAMEBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRKRZNAMEBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Accessors for the ANSPGRANSAUFBBER group.
    ''' </summary>
    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRANSAUFBBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRANSAUFBBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRANSAUFBBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ANSPGRANSAUFBBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner row of the base table in a row view bound to this view. The DirectCast
    ''' requires the inner row to be a BV_ANSPGRLFDNRBERRow, the type the base table's NewRow
    ''' creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_ANSPGRLFDNRBERRowView(Me, DirectCast(innerRow, BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type NewRow returns, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_ANSPGRLFDNRBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Base table of the record kind. Its own columns are PKEY, REFPKEY and IDX, and the value data
    ''' lives in four child tables whose REFPKEY holds a base row's PKEY. Only the public
    ''' constructor creates those children and their relations; the protected one used by Clone does
    ''' not.
    ''' </summary>
    Public Class BV_ANSPGRLFDNRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Marked as primary key and seeded by InitRow from the row identifier; child rows copy
        ''' this value into their REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' Plain string column; in this class only the row accessors read or set it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        ''' <summary>
        ''' Bare constructor for Clone: it adds the three own columns and calls InitClass, with no
        ''' parent table, no child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_ANSPGRLFDNRBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Full construction under an ADRS table. Own columns come first so that PKEY exists, then
        ''' the child tables, then the relations. The relations look up each child's REFPKEY by
        ''' table name, so the children have to be created before them. InitClass runs last, on the
        ''' complete structure.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New("BV_ANSPGRLFDNRBER", parentTable)

            AddColumns()

            CreateChildTables()

            'Child bei delete
            CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRLFDNRBER", Me.Columns.Column("PKEY"), Me.Column("ANSPGRLFDNRBER", "REFPKEY"), True)
            CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRMITGLBER", Me.Columns.Column("PKEY"), Me.Column("ANSPGRMITGLBER", "REFPKEY"), True)
            CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRKRZNAMEBER", Me.Columns.Column("PKEY"), Me.Column("ANSPGRKRZNAMEBER", "REFPKEY"), True)
            CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRANSAUFBBER", Me.Columns.Column("PKEY"), Me.Column("ANSPGRANSAUFBBER", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Clones from the protected constructor. The instance handed to InitClone therefore has
        ''' the three own columns but none of the child tables or relations that the public
        ''' constructor builds.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_ANSPGRLFDNRBERTable)
        End Function

        ''' <summary>
        ''' Registers the column fields declared above. Each constructor calls it once, before
        ''' anything looks columns up by name.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' Creates one instance of each child table with Me as parent. Later code reaches them by
        ''' name, through Me.Column in the relation setup and GetSafeChildTableProperties in the row
        ''' getters, not through these locals. The method is Overridable, but the constructor's
        ''' relations and the row getters still expect all four names to exist.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            'ANSPGRLFDNRBER
            Dim ANSPGRLFDNRBER As New ANSPGRLFDNRBERTable(Me)
            'ANSPGRMITGLBER
            Dim ANSPGRMITGLBER As New ANSPGRMITGLBERTable(Me)
            'ANSPGRKRZNAMEBER
            Dim ANSPGRKRZNAMEBER As New ANSPGRKRZNAMEBERTable(Me)
            'ANSPGRANSAUFBBER
            Dim ANSPGRANSAUFBBER As New ANSPGRANSAUFBBERTable(Me)

        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a view over
        ''' the whole table. An ADRS row view or row, or a row view or row of this table, gives a
        ''' view scoped through parentRelation. The checks run in order and the first match returns,
        ''' so an ADRSView.ADRSRowView parent never reaches the later tests.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New BV_ANSPGRLFDNRBERView(Me)
            If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
            If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            If TypeOf parentRow Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView Then Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView), parentRelation)
            If TypeOf parentRow Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow Then Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow), parentRelation)
            ' Any other parent row type is left to ModelTable's own CreateView.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Seeds the primary key from the row's RowIdentifier, so every row from NewRow has a key
        ''' before it is added; later code may overwrite it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row and passes it through InitRow; the row comes back unattached, and
        ''' adding it is up to the caller.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_ANSPGRLFDNRBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_ANSPGRLFDNRBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports BaseProperties for this table, while the four child tables report BaseLists.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseProperties
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the base table. Scalar properties cast _container to BV_ANSPGRLFDNRBERTable
        ''' to reach the column objects. For each child table there is a find-or-create getter for
        ''' the linked child row, a read-write property over that row's VALUEDB, and a read-only
        ''' _DESC property over its VALUE.
        ''' </summary>
        Public Class BV_ANSPGRLFDNRBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_ANSPGRLFDNRBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Key that linked child rows carry in REFPKEY. The child getters search by the current
            ''' value, so changing PKEY after child rows exist makes the next read find none and
            ''' create new ones.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_ANSPGRLFDNRBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_ANSPGRLFDNRBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, BV_ANSPGRLFDNRBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Find-or-create: looks up rows of the ANSPGRLFDNRBER child table whose REFPKEY equals
            ''' this row's PKEY, through an index on REFPKEY. With no match it builds, links and
            ''' adds a row, so even reading this property can add a row to the child table. With
            ''' several matches it returns the first one the index yields.
            ''' </summary>
            Public ReadOnly Property ANSPGRLFDNRBER_Row() As ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow
                Get
                    ' Finds the child table under the name its constructor registered; the
                    ' DirectCast requires the result to be an ANSPGRLFDNRBERTable.
                    Dim childT As ANSPGRLFDNRBERTable = DirectCast(GetSafeChildTableProperties("ANSPGRLFDNRBER"), ANSPGRLFDNRBERTable)
                    ' The index is keyed on REFPKEY alone, and Rows(PKEY) yields every child row
                    ' linked to this base row, possibly none.
                    Dim result As ModelRowCollection = childT.IndexContainer.GetIndex({childT.REFPKEYColumn}).Rows(PKEY)
                    If result.Count = 0 Then
                        Dim childRow As ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow = DirectCast(childT.NewRow(), ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow)
                        ' NewRow has already set the key to RowIdentifier through InitRow; here it
                        ' is replaced by a new GUID in N format, 32 hexadecimal digits without
                        ' hyphens.
                        childRow.PKEY = System.Guid.NewGuid.ToString("N")
                        childRow.REFPKEY = PKEY
                        ' Linking REFPKEY to PKEY and adding the row before returning are what let
                        ' the next read find this row through the index instead of creating
                        ' another one.
                        childT.AddRow(childRow)
                        Return childRow
                    End If
                    ' Only the first linked row is used; any further rows with the same REFPKEY
                    ' are ignored by this property and by the value properties built on it.
                    Return DirectCast(result(0), ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Value stored in the linked child row's VALUEDB. The getter and the setter both go
            ''' through ANSPGRLFDNRBER_Row, so either one can create the child row on first use.
            ''' </summary>
            Public Property ANSPGRLFDNR() As String
                Get
                    Return ANSPGRLFDNRBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' Holding the child row in r makes the comparison and both writes hit one row,
                    ' and avoids two more index lookups.
                    Dim r = ANSPGRLFDNRBER_Row
                    ' Writes only when Compare.String reports a difference, and then sets VALUEDB
                    ' and VALUE to the same value. Example: with VALUEDB "A" and VALUE "A",
                    ' setting "B" leaves both at "B". Setting "B" again writes nothing, so a VALUE
                    ' written directly on the child row in the meantime is kept.
                    If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, which the setter above keeps equal to VALUEDB but which can differ
            ''' after a direct write to the child row; reading it can also create the child row.
            ''' </summary>
            Public ReadOnly Property ANSPGRLFDNR_DESC() As String
                Get
                    Return ANSPGRLFDNRBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create lookup, against the ANSPGRMITGLBER child table. Each child table
            ''' has its own index, so a row created in one table does not affect the lookups in the
            ''' others.
            ''' </summary>
            Public ReadOnly Property ANSPGRMITGLBER_Row() As ANSPGRMITGLBERTable.ANSPGRMITGLBERRow
                Get
                    Dim childT As ANSPGRMITGLBERTable = DirectCast(GetSafeChildTableProperties("ANSPGRMITGLBER"), ANSPGRMITGLBERTable)
                    Dim result As ModelRowCollection = childT.IndexContainer.GetIndex({childT.REFPKEYColumn}).Rows(PKEY)
                    If result.Count = 0 Then
                        Dim childRow As ANSPGRMITGLBERTable.ANSPGRMITGLBERRow = DirectCast(childT.NewRow(), ANSPGRMITGLBERTable.ANSPGRMITGLBERRow)
                        ' Replaces the RowIdentifier key from InitRow with a new GUID in N format,
                        ' as in the first getter.
                        childRow.PKEY = System.Guid.NewGuid.ToString("N")
                        childRow.REFPKEY = PKEY
                        childT.AddRow(childRow)
                        Return childRow
                    End If
                    ' The first linked row wins when several share this PKEY.
                    Return DirectCast(result(0), ANSPGRMITGLBERTable.ANSPGRMITGLBERRow)
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the linked ANSPGRMITGLBER row, with the same change check and paired
            ''' write as ANSPGRLFDNR.
            ''' </summary>
            Public Property ANSPGRMITGL() As String
                Get
                    Return ANSPGRMITGLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = ANSPGRMITGLBER_Row
                    ' An unchanged value writes nothing; a changed one goes into both VALUEDB and
                    ' VALUE.
                    If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the linked ANSPGRMITGLBER row; it equals ANSPGRMITGL after a write through
            ''' that property.
            ''' </summary>
            Public ReadOnly Property ANSPGRMITGL_DESC() As String
                Get
                    Return ANSPGRMITGLBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup against the ANSPGRKRZNAMEBER child table, matching REFPKEY to
            ''' this row's PKEY.
            ''' </summary>
            Public ReadOnly Property ANSPGRKRZNAMEBER_Row() As ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow
                Get
                    Dim childT As ANSPGRKRZNAMEBERTable = DirectCast(GetSafeChildTableProperties("ANSPGRKRZNAMEBER"), ANSPGRKRZNAMEBERTable)
                    Dim result As ModelRowCollection = childT.IndexContainer.GetIndex({childT.REFPKEYColumn}).Rows(PKEY)
                    If result.Count = 0 Then
                        Dim childRow As ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow = DirectCast(childT.NewRow(), ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow)
                        childRow.PKEY = System.Guid.NewGuid.ToString("N")
                        childRow.REFPKEY = PKEY
                        ' Added before returning, so later reads find it through the REFPKEY
                        ' index.
                        childT.AddRow(childRow)
                        Return childRow
                    End If
                    Return DirectCast(result(0), ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the linked ANSPGRKRZNAMEBER row; both accessors can create that row.
            ''' </summary>
            Public Property ANSPGRKRZNAME() As String
                Get
                    Return ANSPGRKRZNAMEBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = ANSPGRKRZNAMEBER_Row
                    ' Writes both columns only when Compare.String reports a change.
                    If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the linked ANSPGRKRZNAMEBER row.
            ''' </summary>
            Public ReadOnly Property ANSPGRKRZNAME_DESC() As String
                Get
                    Return ANSPGRKRZNAMEBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup against the ANSPGRANSAUFBBER child table, the last of the
            ''' four.
            ''' </summary>
            Public ReadOnly Property ANSPGRANSAUFBBER_Row() As ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow
                Get
                    Dim childT As ANSPGRANSAUFBBERTable = DirectCast(GetSafeChildTableProperties("ANSPGRANSAUFBBER"), ANSPGRANSAUFBBERTable)
                    Dim result As ModelRowCollection = childT.IndexContainer.GetIndex({childT.REFPKEYColumn}).Rows(PKEY)
                    If result.Count = 0 Then
                        Dim childRow As ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow = DirectCast(childT.NewRow(), ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow)
                        childRow.PKEY = System.Guid.NewGuid.ToString("N")
                        childRow.REFPKEY = PKEY
                        ' Added before returning, so the next read finds it instead of creating
                        ' another.
                        childT.AddRow(childRow)
                        Return childRow
                    End If
                    Return DirectCast(result(0), ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow)
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the linked ANSPGRANSAUFBBER row, with the same change check as the other
            ''' three value properties.
            ''' </summary>
            Public Property ANSPGRANSAUFB() As String
                Get
                    Return ANSPGRANSAUFBBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r = ANSPGRANSAUFBBER_Row
                    ' Equal values write nothing; otherwise VALUEDB and VALUE both take the new
                    ' value.
                    If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the linked ANSPGRANSAUFBBER row; reading it can create that row.
            ''' </summary>
            Public ReadOnly Property ANSPGRANSAUFB_DESC() As String
                Get
                    Return ANSPGRANSAUFBBER_Row.VALUE
                End Get
            End Property


        End Class
    End Class

    ''' <summary>
    ''' Child table holding the value columns for one group. PKEY identifies a child row, REFPKEY
    ''' holds the owning base row's PKEY, and five string columns carry the value.
    ''' BV_ANSPGRLFDNRBERRow finds or creates its linked row here and uses the first match.
    ''' </summary>
    Public Class ANSPGRLFDNRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Other code depends on these field and column names: the view's CreateColumns reads
        ''' VALUEColumn through VALUEDBColumn by field, and the base table's relation finds REFPKEY
        ''' by the string "REFPKEY".
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Bare constructor used by Clone, with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ANSPGRLFDNRBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name "ANSPGRLFDNRBER" passed here is the same string that CreateColumns, the
        ''' relation setup and the row getter use to find this table.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
            MyBase.New("ANSPGRLFDNRBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones from the bare constructor, so the new instance has no parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ANSPGRLFDNRBERTable)
        End Function

        ''' <summary>
        ''' Registers the eight column fields; both constructors call it before InitClass.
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


        ''' <summary>
        ''' Gives each new child row a key from RowIdentifier. The base row's getter then overwrites
        ''' it with a GUID, so child rows created there carry GUID keys, while rows made directly
        ''' through NewRow keep the row identifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the row unattached; the base row's getter adds it with AddRow after setting the
        ''' keys.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ANSPGRLFDNRBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ANSPGRLFDNRBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Child tables report BaseLists, unlike the BaseProperties of their base table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseLists
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the child table. Every accessor casts _container to ANSPGRLFDNRBERTable, so
        ''' the row must belong to that table type.
        ''' </summary>
        Public Class ANSPGRLFDNRBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ANSPGRLFDNRBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Rows created by the base row's getter have this set twice: first from RowIdentifier
            ''' by InitRow, then to a GUID.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the owning base row's PKEY and is the key of the index that the base row's
            ''' getter searches.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by the base row's ANSPGRLFDNR_DESC, and written together with VALUEDB by its
            ''' ANSPGRLFDNR setter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Source of the base row's ANSPGRLFDNR value, and the operand of its change check
            ''' before each write.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRLFDNRBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    ''' <summary>
    ''' Same layout as ANSPGRLFDNRBERTable under the name ANSPGRMITGLBER; the four child tables
    ''' differ only in table name and row type.
    ''' </summary>
    Public Class ANSPGRMITGLBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            MyBase.New("ANSPGRMITGLBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Created by the base table's CreateChildTables; the name "ANSPGRMITGLBER" must match the
        ''' lookups elsewhere in this class.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
            MyBase.New("ANSPGRMITGLBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ANSPGRMITGLBERTable)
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
        ''' Seeds the key from RowIdentifier; the base row's ANSPGRMITGLBER_Row getter replaces it
        ''' with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ANSPGRMITGLBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ANSPGRMITGLBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseLists
            End Get
        End Property

        ''' <summary>
        ''' Typed row; its accessors cast _container to ANSPGRMITGLBERTable.
        ''' </summary>
        Public Class ANSPGRMITGLBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ANSPGRMITGLBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Links the row to its base row and is the index key that the base row searches by.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by ANSPGRMITGL_DESC, and written together with VALUEDB by the ANSPGRMITGL
            ''' setter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backs the base row's ANSPGRMITGL property and its change check.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRMITGLBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRMITGLBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    ''' <summary>
    ''' Same layout under the name ANSPGRKRZNAMEBER.
    ''' </summary>
    Public Class ANSPGRKRZNAMEBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            MyBase.New("ANSPGRKRZNAMEBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Created by CreateChildTables; the table name given here is the lookup key used by the
        ''' view, the relation and the row getter.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
            MyBase.New("ANSPGRKRZNAMEBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ANSPGRKRZNAMEBERTable)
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
        ''' Seeds the key from RowIdentifier before the base row's getter sets a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ANSPGRKRZNAMEBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ANSPGRKRZNAMEBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseLists
            End Get
        End Property

        ''' <summary>
        ''' Typed row; its accessors cast _container to ANSPGRKRZNAMEBERTable.
        ''' </summary>
        Public Class ANSPGRKRZNAMEBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ANSPGRKRZNAMEBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by ANSPGRKRZNAME_DESC, and written alongside VALUEDB by the ANSPGRKRZNAME
            ''' setter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backs the base row's ANSPGRKRZNAME property and its change check.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRKRZNAMEBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    ''' <summary>
    ''' Same layout under the name ANSPGRANSAUFBBER.
    ''' </summary>
    Public Class ANSPGRANSAUFBBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            MyBase.New("ANSPGRANSAUFBBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Created by CreateChildTables; the name given here matches the lookups in CreateColumns,
        ''' the relation setup and ANSPGRANSAUFBBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
            MyBase.New("ANSPGRANSAUFBBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ANSPGRANSAUFBBERTable)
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
        ''' Seeds the key from RowIdentifier; rows created by the base row's getter get a GUID
        ''' afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ANSPGRANSAUFBBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ANSPGRANSAUFBBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseLists
            End Get
        End Property

        ''' <summary>
        ''' Typed row; its accessors cast _container to ANSPGRANSAUFBBERTable.
        ''' </summary>
        Public Class ANSPGRANSAUFBBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ANSPGRANSAUFBBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by ANSPGRANSAUFB_DESC, and written together with VALUEDB by the ANSPGRANSAUFB
            ''' setter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backs the base row's ANSPGRANSAUFB property and its change check.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ANSPGRANSAUFBBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    Partial Public Class BV_ANSPGRLFDNRBERRowView
        Inherits ModelRowView


        ''' <summary>
        ''' Row view properties read and write through the view's column accessors, so each one
        ''' resolves to one child table column. The display names pair up the same way as the base
        ''' row's properties. The VALUE column is labelled ANSPGRLFDNRBER_DESC, just as
        ''' ANSPGRLFDNR_DESC reads VALUE, and the VALUEDB column further down gets the bare name.
        ''' </summary>
        <DisplayName("ANSPGRLFDNRBER_DESC")>
        Public Property ANSPGRLFDNRBER_VALUE() As String
            Get
                ' _container is the owning view, and the cast requires a BV_ANSPGRLFDNRBERView, as
                ' holds for rows made by that view's NewRow.
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' Writes go straight to the view column. Unlike the base row's ANSPGRLFDNR setter,
                ' nothing here compares first or copies the value into VALUEDB.
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' The middle three value columns keep their own names as display names.
        ''' </summary>
        <DisplayName("ANSPGRLFDNRBER_VALUEFIC")>
        Public Property ANSPGRLFDNRBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEFICColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRLFDNRBER_VALUEQMODE")>
        Public Property ANSPGRLFDNRBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEQMODEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRLFDNRBER_VALUEINFOCONDPARAM")>
        Public Property ANSPGRLFDNRBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' VALUEDB gets the bare group name as its display name, matching the base row, where
        ''' ANSPGRLFDNR reads this column.
        ''' </summary>
        <DisplayName("ANSPGRLFDNRBER")>
        Public Property ANSPGRLFDNRBER_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEDBColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' ANSPGRMITGLBER group: same pattern, with VALUE labelled ANSPGRMITGLBER_DESC.
        ''' </summary>
        <DisplayName("ANSPGRMITGLBER_DESC")>
        Public Property ANSPGRMITGLBER_VALUE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRMITGLBER_VALUEFIC")>
        Public Property ANSPGRMITGLBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEFICColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' The middle columns of this group keep their own names as labels.
        ''' </summary>
        <DisplayName("ANSPGRMITGLBER_VALUEQMODE")>
        Public Property ANSPGRMITGLBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEQMODEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRMITGLBER_VALUEINFOCONDPARAM")>
        Public Property ANSPGRMITGLBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' VALUEDB of the ANSPGRMITGLBER group, under the bare group name.
        ''' </summary>
        <DisplayName("ANSPGRMITGLBER")>
        Public Property ANSPGRMITGLBER_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEDBColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' ANSPGRKRZNAMEBER group, with VALUE labelled ANSPGRKRZNAMEBER_DESC.
        ''' </summary>
        <DisplayName("ANSPGRKRZNAMEBER_DESC")>
        Public Property ANSPGRKRZNAMEBER_VALUE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRKRZNAMEBER_VALUEFIC")>
        Public Property ANSPGRKRZNAMEBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEFICColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRKRZNAMEBER_VALUEQMODE")>
        Public Property ANSPGRKRZNAMEBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEQMODEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRKRZNAMEBER_VALUEINFOCONDPARAM")>
        Public Property ANSPGRKRZNAMEBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' VALUEDB of the ANSPGRKRZNAMEBER group, under the bare group name.
        ''' </summary>
        <DisplayName("ANSPGRKRZNAMEBER")>
        Public Property ANSPGRKRZNAMEBER_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEDBColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' ANSPGRANSAUFBBER group, the last one, with VALUE labelled ANSPGRANSAUFBBER_DESC.
        ''' </summary>
        <DisplayName("ANSPGRANSAUFBBER_DESC")>
        Public Property ANSPGRANSAUFBBER_VALUE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRANSAUFBBER_VALUEFIC")>
        Public Property ANSPGRANSAUFBBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEFICColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRANSAUFBBER_VALUEQMODE")>
        Public Property ANSPGRANSAUFBBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEQMODEColumn, value)
            End Set
        End Property


        <DisplayName("ANSPGRANSAUFBBER_VALUEINFOCONDPARAM")>
        Public Property ANSPGRANSAUFBBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' VALUEDB of the last group; as in the other groups, nothing in this setter touches the
        ''' VALUE column.
        ''' </summary>
        <DisplayName("ANSPGRANSAUFBBER")>
        Public Property ANSPGRANSAUFBBER_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEDBColumn, value)
            End Set
        End Property


    End Class

End Class
End Namespace
