' Defines the view over the ARTKENNZANZUAKTEIDBER table, registered under the name
' ADRS_ARTKENNZANZUAKTEIDBER. It is created either over a bare table or under a parent row with a
' relation, which matches the cases the table's CreateView dispatches to. CreateColumns finds the
' table by name and wraps ten of its thirteen columns, from ID through VALUEDB, in view columns
' whose names carry the model-name prefix. The row-view properties read those columns, and NewRow
' wraps each table row in a typed row view.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Validation

Namespace BaseTypes.P6.ADRS
    Partial Public Class ARTKENNZANZUAKTEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Tabellenhandling"

        ' ----------------------------------------------------------------------
        Public Sub New(mt As ARTKENNZANZUAKTEIDBERTable)
            ' Standalone form, used by the table's CreateView when there is no parent row. Every
            ' constructor passes the same view name, so all forms of this view share one identity.
            MyBase.New("ADRS_ARTKENNZANZUAKTEIDBER", mt)
        End Sub
        ''' <summary>
        ''' Nested form under an ADRS row view. The relation comes from the caller, and the base
        ''' class takes the parent row and relation as given.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New("ADRS_ARTKENNZANZUAKTEIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the constructor above, for a plain ADRS row.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New("ADRS_ARTKENNZANZUAKTEIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets a view of these rows sit under a row view of the same kind, matching the
        ''' self-parent branch of the table's CreateView.
        ''' </summary>
        Public Sub New(parentRow As ARTKENNZANZUAKTEIDBERRowView, relation As ModelRelation)
            MyBase.New("ADRS_ARTKENNZANZUAKTEIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the constructor above, for a bare table row of this kind.
        ''' </summary>
        Public Sub New(parentRow As ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow, relation As ModelRelation)
            MyBase.New("ADRS_ARTKENNZANZUAKTEIDBER", parentRow, relation)
        End Sub

        ' ----------------------------------------------------------------------
#End Region

#Region "Spaltendeklaration"

        ' ----------------------------------------------------------------------
        Protected _ARTKENNZANZUAKTEIDBER_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These fields stay Nothing until CreateColumns runs. The public Column properties below
        ''' return them as they are, so reading them earlier gives Nothing.
        ''' </summary>
        Protected _ARTKENNZANZUAKTEIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_IDDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The value group mirrors the ID group: the same five suffixes on the VALUE side, each
        ''' wrapping the table column of the same suffix.
        ''' </summary>
        Protected _ARTKENNZANZUAKTEIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ARTKENNZANZUAKTEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Gets the table from _tables under the key ARTKENNZANZUAKTEIDBER, which is the name the
        ''' table passes to its base constructor. DirectCast throws if that entry is another type.
        ''' Each view column is built from a prefixed name and the matching table column, then added
        ''' to Columns in ID-to-VALUEDB order. PKEY, REFPKEY and IDX are not wrapped, so the view
        ''' does not expose them.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As ARTKENNZANZUAKTEIDBERTable = DirectCast(_tables.Value("ARTKENNZANZUAKTEIDBER"), ARTKENNZANZUAKTEIDBERTable)

            ' Each wrapper pairs a prefixed view name with one table column. The row view's
            ' ARTKENNZANZUAKTEIDBER_ID property then reaches the table's ID cell through this
            ' object.
            _ARTKENNZANZUAKTEIDBER_IDColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_ID", mt.IDColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_IDColumn)

            _ARTKENNZANZUAKTEIDBER_IDFICColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_IDFIC", mt.IDFICColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_IDFICColumn)

            _ARTKENNZANZUAKTEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_IDQMODE", mt.IDQMODEColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_IDQMODEColumn)

            _ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn)

            _ARTKENNZANZUAKTEIDBER_IDDBColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_IDDB", mt.IDDBColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_IDDBColumn)


            ' A new wrapped column needs three parts: a field, a line here and a Column property.
            ' The RowView property casts to this view and reads through that property.
            _ARTKENNZANZUAKTEIDBER_VALUEColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_VALUE", mt.VALUEColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_VALUEColumn)

            _ARTKENNZANZUAKTEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_VALUEFIC", mt.VALUEFICColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_VALUEFICColumn)

            _ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn)

            _ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn)

            _ARTKENNZANZUAKTEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ARTKENNZANZUAKTEIDBER_VALUEDB", mt.VALUEDBColumn)
            Me.Columns.Add(_ARTKENNZANZUAKTEIDBER_VALUEDBColumn)

        End Sub
        ' ----------------------------------------------------------------------
#Region "ARTKENNZANZUAKTEIDBER.ID"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                ' This getter and the nine like it return the field set in CreateColumns. It holds
                ' no cache or fallback of its own.
                Return _ARTKENNZANZUAKTEIDBER_IDColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDFIC"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_IDFICColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDQMODE"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_IDQMODEColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDINFOCONDPARAM"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDDB"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_IDDBColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUE"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_VALUEColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUEFIC"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_VALUEFICColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUEQMODE"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUEINFOCONDPARAM"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUEDB"
        ' ----------------------------------------------------------------------
        Public ReadOnly Property ARTKENNZANZUAKTEIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                ' This is the last wrapped column. The RowView property
                ' ARTKENNZANZUAKTEIDBER_VALUEDB reads through it.
                Return _ARTKENNZANZUAKTEIDBER_VALUEDBColumn
            End Get
        End Property
        ' ----------------------------------------------------------------------
#End Region

        ' ----------------------------------------------------------------------
#End Region

#Region "toCreateView-Methods"

        ' ----------------------------------------------------------------------
        Protected Overloads Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps a table row in its typed row view. innerRow must be an
            ' ARTKENNZANZUAKTEIDBERRow, which is what the table's NewRow creates; any other row
            ' type makes DirectCast throw.
            Return New ARTKENNZANZUAKTEIDBERRowView(Me, DirectCast(innerRow, ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow))
        End Function

        ''' <summary>
        ''' The row-view counterpart of the table's RowType. It names the class that NewRow here
        ''' returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ARTKENNZANZUAKTEIDBERRowView)
            End Get
        End Property

        ' ----------------------------------------------------------------------
#End Region

    End Class

End Namespace
