Imports ObroFen
Imports ObroFen.Collections
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Attributes
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.RGKO
Partial Public Class UIDBEABERView
    Inherits ObroFen.Data.Specialized.ModelView

    'Start with an unfiltered view of the table
    Public Sub New(ByVal mt As UIDBEABERTable)
        ' Every constructor passes the same view name, so filtered and unfiltered views are
        ' registered under one name.
        MyBase.New("RGKO_UIDBEABER", mt)
    End Sub

    'Create filtered view of the table, using related parent row
    ' each ChildView should provide overrides for each variant of constructor
    Public Sub New(ByVal parentRow As RGKOView.RGKORowView, ByVal relation As ModelRelation)
        ' There is one constructor per accepted parent row type, matching the branches in
        ' UIDBEABERTable.CreateView. A new parent type needs both a constructor here and a branch
        ' there.
        MyBase.New("RGKO_UIDBEABER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, ByVal relation As ModelRelation)
        MyBase.New("RGKO_UIDBEABER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERRowView, ByVal relation As ModelRelation)
        MyBase.New("RGKO_UIDBEABER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow, ByVal relation As ModelRelation)
        MyBase.New("RGKO_UIDBEABER", parentRow, relation)
    End Sub
    ' each ChildView must also provide an override for CreateColumns and must provide local column objects
    ' cast constructor parameters to the types needed for each column in the SuperSet.

    Protected _UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUE1Column As ModelColumn(Of String, String)
    ' and override CreateColumns
    Protected Overrides Sub CreateColumns()
        ' get a local reference we can cast correctly
        Dim tbl As UIDBEABERTable = CType(_tables.Value("UIDBEABER"), UIDBEABERTable)

        ' We should do the following for every column in our superset
        ' we must also make sure that we create a Subset for every column in our child view that we create in our child view class
        _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", tbl.VALUEColumn)
        ' Only the six value columns get a view column. PKEY, REFPKEY and IDX stay reachable on
        ' the table row but are never exposed through this view. Adding a view column means adding
        ' its field, this pair of lines and a row-view property.
        MyBase.Columns.Add(_UIDBEABER_VALUEColumn)
        _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", tbl.VALUEFICColumn)
        MyBase.Columns.Add(_UIDBEABER_VALUEFICColumn)
        _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", tbl.VALUEQMODEColumn)
        MyBase.Columns.Add(_UIDBEABER_VALUEQMODEColumn)
        _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(_UIDBEABER_VALUEINFOCONDPARAMColumn)
        _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", tbl.VALUEDBColumn)
        MyBase.Columns.Add(_UIDBEABER_VALUEDBColumn)
        _UIDBEABER_VALUE1Column = New ModelColumn(Of String, String)("UIDBEABER_VALUE1", tbl.VALUE1Column)
        MyBase.Columns.Add(_UIDBEABER_VALUE1Column)
    End Sub

    ''' <summary>
    ''' These properties return Nothing until CreateColumns has run on this view, so row-view
    ''' getters and setters depend on that call having happened first.
    ''' </summary>
    Public ReadOnly Property UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _UIDBEABER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _UIDBEABER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _UIDBEABER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _UIDBEABER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _UIDBEABER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _UIDBEABER_VALUE1Column
        End Get
    End Property

    ' and override NewRow
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The inner row must be a UIDBEABERRow, or CType throws InvalidCastException. Keep this
        ' type in step with RowType below.
        Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return (GetType(UIDBEABERRowView))
        End Get
    End Property

End Class

End Namespace
