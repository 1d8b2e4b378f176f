' Defines one data table and a view over it, with thirteen table columns (a primary key, REFPKEY,
' an integer IDX and ten string columns), of which the view republishes ten under prefixed names.
' The nested table builds and registers its columns, creates typed rows, views and clones, and
' stamps each new row's primary key. The view's CreateColumns looks the table up by the name
' "DOMAINSCHEMEBER" and wraps each table column in a view column. Its row view reaches values
' through those wrappers, while the table's row reads and writes through the table's own column
' fields. CreateView chooses a view constructor from the parent row's runtime type, so views can
' hang under an FRMN row or under another row of this same table.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.GS.FRMN

''' <summary>
''' View over the DOMAINSCHEMEBER table, passed the view name "FRMN_DOMAINSCHEMEBER" by every
''' constructor. It wraps ten of the table's thirteen columns. PKEY, REFPKEY and IDX get no view
''' column, so the row view has no typed property for them.
''' </summary>
Public Class DOMAINSCHEMEBERView

    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View column fields, assigned only in CreateColumns. They stay Nothing until it has run, and
    ''' so do the public properties that return them.
    ''' </summary>
    Protected _DOMAINSCHEMEBER_IDColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The VALUE group mirrors the ID group column for column, with the same five suffixes in the
    ''' same order.
    ''' </summary>
    Protected _DOMAINSCHEMEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DOMAINSCHEMEBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' Root view built directly on a table instance with no parent row or relation. The table's
    ''' CreateView uses it when it is given no parent row.
    ''' </summary>
    Public Sub New(mt As DOMAINSCHEMEBERTable)
        MyBase.New("FRMN_DOMAINSCHEMEBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's declared type, and each hands
    ''' the row and relation to the base unchanged. CreateView picks among them by runtime type, so
    ''' a parent can be an FRMN row, an FRMN row view, or a row or row view of this table.
    ''' </summary>
    Public Sub New(parentRow As FRMNView.FRMNRowView, relation As ModelRelation)
        MyBase.New("FRMN_DOMAINSCHEMEBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FRMNView.FRMNTable.FRMNRow, relation As ModelRelation)
        MyBase.New("FRMN_DOMAINSCHEMEBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOMAINSCHEMEBERRowView, relation As ModelRelation)
        MyBase.New("FRMN_DOMAINSCHEMEBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow, relation As ModelRelation)
        MyBase.New("FRMN_DOMAINSCHEMEBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the ten view columns, each bound to one table column, and adds them to Columns in the
    ''' same order as the table's ID through VALUEDB columns. Adding or renaming a table column
    ''' needs a matching field, a pair of lines here and a property below, or the view will not
    ''' expose it.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The lookup key is the same string the table passes to its base constructor. The cast
        ' throws InvalidCastException if that entry holds a table of another type.
        Dim t0 As DOMAINSCHEMEBERTable = CType(_tables.Value("DOMAINSCHEMEBER"), DOMAINSCHEMEBERTable)
        ' The first argument is the view-side name with the DOMAINSCHEMEBER_ prefix. The second is
        ' the table column object the view column is built on.
        _DOMAINSCHEMEBER_IDColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_ID", t0.IDColumn)
        Columns.Add(_DOMAINSCHEMEBER_IDColumn)
        _DOMAINSCHEMEBER_IDFICColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_IDFIC", t0.IDFICColumn)
        Columns.Add(_DOMAINSCHEMEBER_IDFICColumn)
        _DOMAINSCHEMEBER_IDQMODEColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_IDQMODE", t0.IDQMODEColumn)
        Columns.Add(_DOMAINSCHEMEBER_IDQMODEColumn)
        _DOMAINSCHEMEBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_IDINFOCONDPARAM", t0.IDINFOCONDPARAMColumn)
        Columns.Add(_DOMAINSCHEMEBER_IDINFOCONDPARAMColumn)
        _DOMAINSCHEMEBER_IDDBColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_IDDB", t0.IDDBColumn)
        Columns.Add(_DOMAINSCHEMEBER_IDDBColumn)
        _DOMAINSCHEMEBER_VALUEColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_VALUE", t0.VALUEColumn)
        Columns.Add(_DOMAINSCHEMEBER_VALUEColumn)
        _DOMAINSCHEMEBER_VALUEFICColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_VALUEFIC", t0.VALUEFICColumn)
        Columns.Add(_DOMAINSCHEMEBER_VALUEFICColumn)
        _DOMAINSCHEMEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_VALUEQMODE", t0.VALUEQMODEColumn)
        Columns.Add(_DOMAINSCHEMEBER_VALUEQMODEColumn)
        _DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_VALUEINFOCONDPARAM", t0.VALUEINFOCONDPARAMColumn)
        Columns.Add(_DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn)
        _DOMAINSCHEMEBER_VALUEDBColumn = New ModelColumn(Of String, String)("DOMAINSCHEMEBER_VALUEDB", t0.VALUEDBColumn)
        Columns.Add(_DOMAINSCHEMEBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These read-only accessors are what DOMAINSCHEMEBERRowView uses, after casting its container
    ''' to this view, to find each value's column.
    ''' </summary>
    Public ReadOnly Property DOMAINSCHEMEBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property DOMAINSCHEMEBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _DOMAINSCHEMEBER_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' Wraps a table row in a typed row view. The cast throws InvalidCastException if the row
    ''' handed in belongs to another table type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOMAINSCHEMEBERRowView(Me, CType(innerRow, DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow))
    End Function

    ''' <summary>
    ''' Must stay in step with the type NewRow creates above.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOMAINSCHEMEBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table with thirteen columns: PKEY as primary key, REFPKEY, the integer IDX, and ten string
    ''' columns that the outer view republishes. It is nested inside the view class, so outside code
    ''' names it as DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.
    ''' </summary>
    Public Class DOMAINSCHEMEBERTable

        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' The only column flagged IsPKey. InitRow fills the base's PrimaryKeyColumn for every row
        ''' made by NewRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        ''' <summary>
        ''' REFPKEY and IDX are registered in the table but have no counterpart in the view.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

        ''' <summary>
        ''' IDX is the single Integer column; every other column in this table holds String.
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
        ''' Parameterless constructor used by Clone, producing a table with no parent table. Both
        ''' constructors repeat the same column setup, so a column added to one must be added to the
        ''' other as well.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DOMAINSCHEMEBER")
            ' The With block sets IsPKey on the new column before the ReadOnly field takes it.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
                }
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
            ' The column objects must exist before AddColumns registers them, because it adds the
            ' fields as they stand. The order in AddColumns is the order in Columns.
            AddColumns()

            ' InitClass runs only after every column is registered, in both constructors.
            InitClass()
        End Sub

        ''' <summary>
        ''' Table placed under an FRMN table. Apart from passing that parent to the base, it builds
        ''' exactly the same columns as the parameterless constructor.
        ''' </summary>
        Public Sub New(parentTable As FRMNView.FRMNTable)
            MyBase.New("DOMAINSCHEMEBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
                }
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
        ''' Creates a fresh parentless instance and lets the base's InitClone fill it in, so the
        ''' clone keeps the DOMAINSCHEMEBERTable type and its typed column fields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New DOMAINSCHEMEBERTable())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order: PKEY, REFPKEY and IDX first, then the ID group,
        ''' then the VALUE group. Each constructor calls it once.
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
        ''' Returns a view chosen by the runtime type of parentRow. A Nothing parent yields a root
        ''' view, and parentRelation is then not used. The four row types known here each get a
        ''' child view tied to the relation. Any other type falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New DOMAINSCHEMEBERView(Me)
            ElseIf TypeOf parentRow Is FRMNView.FRMNRowView Then
                ' A row view and a raw row of the FRMN table each have their own constructor, so
                ' either kind of parent is accepted.
                Return New DOMAINSCHEMEBERView(CType(parentRow, FRMNView.FRMNRowView), parentRelation)
            ElseIf TypeOf parentRow Is FRMNView.FRMNTable.FRMNRow Then
                Return New DOMAINSCHEMEBERView(CType(parentRow, FRMNView.FRMNTable.FRMNRow), parentRelation)
            ElseIf TypeOf parentRow Is DOMAINSCHEMEBERView.DOMAINSCHEMEBERRowView Then
                ' Accepting a row or row view of this same table lets views of this table nest
                ' under one of its own rows, as the relation directs.
                Return New DOMAINSCHEMEBERView(CType(parentRow, DOMAINSCHEMEBERView.DOMAINSCHEMEBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow Then
                Return New DOMAINSCHEMEBERView(CType(parentRow, DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow), parentRelation)
            Else
                ' Parent row types not listed above are left entirely to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ''' <summary>
        ''' Stamps each new row's primary key with its RowIdentifier, so a row created through
        ''' NewRow has a key before any other value is set.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PrimaryKeyColumn comes from the base. The only column flagged IsPKey in this table
            ' is PKEY.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Passes the new row through InitRow before returning it, so callers always receive a row
        ''' whose key is already filled.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New DOMAINSCHEMEBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row class NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOMAINSCHEMEBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Fixed for every instance; neither constructor changes it.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.TBData
            End Get
        End Property

        ''' <summary>
        ''' Typed row over the table. Every property casts _container to DOMAINSCHEMEBERTable and
        ''' reads or writes through the matching column field. A row whose container is another
        ''' table type therefore throws InvalidCastException on any property access.
        ''' </summary>
        Public Class DOMAINSCHEMEBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As DOMAINSCHEMEBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' InitRow sets this key when the row is created through NewRow, and writing it here
            ''' replaces that key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is reachable only through this row class, because the view does not wrap it.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX uses Integer in both Get and Set, unlike every other property here.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, DOMAINSCHEMEBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, DOMAINSCHEMEBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view's DOMAINSCHEMEBER_ID column is built on the same IDColumn object that this
            ''' property reads and writes.
            ''' </summary>
            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The setter's parameter differs from the property name VALUE only by case. VB is
            ''' case-insensitive, so inside the setter the name refers to the parameter.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, DOMAINSCHEMEBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class DOMAINSCHEMEBERRowView

        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName gives the label that property grids and data-bound controls show; here it
        ''' drops the DOMAINSCHEMEBER_ prefix. Every property in this row view casts _container to
        ''' DOMAINSCHEMEBERView and goes through that view's column properties, which are Nothing
        ''' until CreateColumns has run.
        ''' </summary>
        <DisplayName("ID")>
        Public Property DOMAINSCHEMEBER_ID As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("IDFIC")>
        Public Property DOMAINSCHEMEBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("IDQMODE")>
        Public Property DOMAINSCHEMEBER_IDQMODE As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")>
        Public Property DOMAINSCHEMEBER_IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")>
        Public Property DOMAINSCHEMEBER_IDDB As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label here is DOMAINSCHEMEBER_DESC, not VALUE, so bound controls show that heading
        ''' for this column.
        ''' </summary>
        <DisplayName("DOMAINSCHEMEBER_DESC")>
        Public Property DOMAINSCHEMEBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here the labels again match the table column names, except the last one.
        ''' </summary>
        <DisplayName("VALUEFIC")>
        Public Property DOMAINSCHEMEBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property DOMAINSCHEMEBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property DOMAINSCHEMEBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labeled DOMAINSCHEMEBER rather than VALUEDB, which is the one label in this class that
        ''' matches neither the table column name nor the view column name.
        ''' </summary>
        <DisplayName("DOMAINSCHEMEBER")>
        Public Property DOMAINSCHEMEBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, DOMAINSCHEMEBERView).DOMAINSCHEMEBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
