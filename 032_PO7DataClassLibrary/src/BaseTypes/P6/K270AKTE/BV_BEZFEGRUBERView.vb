' BV_BEZFEGRUBERView is a view over BV_BEZFEGRUBERTable that exposes columns of its two child
' tables as its own. Its constructors cover the whole table and the four parent-row types that
' BV_BEZFEGRUBERTable.CreateView dispatches on, all under the view name K270AKTE_BV_BEZFEGRUBER.
' CreateColumns builds ten ModelColumn(Of String, String) columns, each wrapping a column of
' BEZFEGRUBERTable or FARBEBERTable, stores them in protected fields and adds them to the view.
' The read-only properties hand those fields to the row-view accessors, and NewRow wraps each
' table row in a BV_BEZFEGRUBERRowView.
Namespace BaseTypes.P6.K270AKTE
Partial Public Class BV_BEZFEGRUBERView
    Inherits  ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs. The public column properties below, and
    ''' every accessor of BV_BEZFEGRUBERRowView, read them.
    ''' </summary>
    Protected _BEZFEGRUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BEZFEGRUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BEZFEGRUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BEZFEGRUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BEZFEGRUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FARBEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FARBEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FARBEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FARBEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FARBEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Whole-table view, which BV_BEZFEGRUBERTable.CreateView uses when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
        MyBase.New("K270AKTE_BV_BEZFEGRUBER", mt)

    End Sub
    ''' <summary>
    ''' The parent-row constructors differ only in their parameter type, so each typed branch of
    ''' CreateView binds to one of them at compile time. All of them share the view name and pass
    ''' the relation on to the base.
    ''' </summary>
    Public Sub New(parentRow As K270AKTEView.K270AKTERowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("K270AKTE_BV_BEZFEGRUBER", parentRow, relation)

    End Sub
    Public Sub New(parentRow As K270AKTEView.K270AKTETable.K270AKTERow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("K270AKTE_BV_BEZFEGRUBER", parentRow, relation)

    End Sub
    Public Sub New(parentRow As BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("K270AKTE_BV_BEZFEGRUBER", parentRow, relation)

    End Sub
    Public Sub New(parentRow As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("K270AKTE_BV_BEZFEGRUBER", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Runs the base column setup first, then fetches the two child tables by the names their
    ''' constructors registered, "BEZFEGRUBER" and "FARBEBER". Both must be present with those exact
    ''' types, or the casts or the column construction below fail.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
MyBase.CreateColumns
        Dim vt_BEZFEGRUBER As BV_BEZFEGRUBERView.BEZFEGRUBERTable = CType(_tables.Value("BEZFEGRUBER"), BV_BEZFEGRUBERView.BEZFEGRUBERTable)
        Dim vt_FARBEBER As BV_BEZFEGRUBERView.FARBEBERTable = CType(_tables.Value("FARBEBER"), BV_BEZFEGRUBERView.FARBEBERTable)

        ' Each view column is named after the child table, an underscore and the source column,
        ' and it wraps that source column; for example, BEZFEGRUBER_VALUEDB wraps
        ' vt_BEZFEGRUBER.VALUEDBColumn. All ten columns pass Nothing for the two trailing
        ' arguments.
        _BEZFEGRUBER_VALUEColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFEGRUBER_VALUE", vt_BEZFEGRUBER.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_BEZFEGRUBER_VALUEColumn)
        _BEZFEGRUBER_VALUEFICColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFEGRUBER_VALUEFIC", vt_BEZFEGRUBER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_BEZFEGRUBER_VALUEFICColumn)
        _BEZFEGRUBER_VALUEQMODEColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFEGRUBER_VALUEQMODE", vt_BEZFEGRUBER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_BEZFEGRUBER_VALUEQMODEColumn)
        _BEZFEGRUBER_VALUEINFOCONDPARAMColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFEGRUBER_VALUEINFOCONDPARAM", vt_BEZFEGRUBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_BEZFEGRUBER_VALUEINFOCONDPARAMColumn)
        _BEZFEGRUBER_VALUEDBColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFEGRUBER_VALUEDB", vt_BEZFEGRUBER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_BEZFEGRUBER_VALUEDBColumn)
        ' The FARBEBER columns mirror the five BEZFEGRUBER columns, in the same order.
        _FARBEBER_VALUEColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("FARBEBER_VALUE", vt_FARBEBER.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_FARBEBER_VALUEColumn)
        _FARBEBER_VALUEFICColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("FARBEBER_VALUEFIC", vt_FARBEBER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_FARBEBER_VALUEFICColumn)
        _FARBEBER_VALUEQMODEColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("FARBEBER_VALUEQMODE", vt_FARBEBER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_FARBEBER_VALUEQMODEColumn)
        _FARBEBER_VALUEINFOCONDPARAMColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("FARBEBER_VALUEINFOCONDPARAM", vt_FARBEBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_FARBEBER_VALUEINFOCONDPARAMColumn)
        _FARBEBER_VALUEDBColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("FARBEBER_VALUEDB", vt_FARBEBER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_FARBEBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Returns the field set in CreateColumns, or Nothing if CreateColumns has not run yet; the
    ''' properties below behave the same way.
    ''' </summary>
    Public ReadOnly Property BEZFEGRUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BEZFEGRUBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BEZFEGRUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BEZFEGRUBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BEZFEGRUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BEZFEGRUBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BEZFEGRUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BEZFEGRUBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BEZFEGRUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _BEZFEGRUBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FARBEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FARBEBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FARBEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FARBEBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FARBEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FARBEBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FARBEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FARBEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FARBEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FARBEBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Receives a table row, which must be a BV_BEZFEGRUBERRow or the CType throws. The row view
    ''' pairs that row with this view, and its accessors then use this view's column properties.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return new BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView(Me, CType(innerRow, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow))
    End Function

    ''' <summary>
    ''' Matches the type NewRow builds, in the same way that the table's RowType matches the table's
    ''' own NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView)
        End Get
    End Property

End Class
End Namespace
