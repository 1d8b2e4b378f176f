' FEGRUBERView shows FEGRUBERTable rows under the view name "BIBL_FEGRUBER", either over the whole
' table or under a parent row with a relation. CreateColumns finds the "FEGRUBER" table and builds
' five view columns, each mapped to one of the table's value columns. PKEY, REFPKEY and IDX are
' not mapped. NewRow wraps each table row in a FEGRUBERRowView, and that row view's properties
' reach the data through the column properties defined here.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Collections

Namespace BaseTypes.PI.BIBL
    Partial Public Class FEGRUBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Creates a view over the whole table; FEGRUBERTable.CreateView uses this when the parent
        ''' row is Nothing.
        ''' </summary>
        Public Sub New(mt As FEGRUBERTable)
            MyBase.New("BIBL_FEGRUBER", mt)
        End Sub

        ''' <summary>
        ''' Each of these four constructors matches one branch of FEGRUBERTable.CreateView. All of
        ''' them pass the same view name.
        ''' </summary>
        Public Sub New(parentRow As BIBLView.BIBLRowView, relation As ModelRelation)
            MyBase.New("BIBL_FEGRUBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, relation As ModelRelation)
            MyBase.New("BIBL_FEGRUBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRUBERRowView, relation As ModelRelation)
            MyBase.New("BIBL_FEGRUBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRUBERTable.FEGRUBERRow, relation As ModelRelation)
            MyBase.New("BIBL_FEGRUBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Depends on _tables having an entry "FEGRUBER" of type FEGRUBERTable; if the entry is
        ''' another type, CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As FEGRUBERTable = CType(_tables("FEGRUBER"), FEGRUBERTable)

            ' Each view column gets the table column's name with "FEGRUBER_" in front, plus the
            ' table column it reads from. For example, FEGRUBER_VALUE maps to VALUEColumn.
            _FEGRUBER_VALUEColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUE", t.VALUEColumn)
            Columns.Add(_FEGRUBER_VALUEColumn)
            _FEGRUBER_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEFIC", t.VALUEFICColumn)
            Columns.Add(_FEGRUBER_VALUEFICColumn)
            _FEGRUBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEQMODE", t.VALUEQMODEColumn)
            Columns.Add(_FEGRUBER_VALUEQMODEColumn)
            _FEGRUBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FEGRUBER_VALUEINFOCONDPARAMColumn)
            _FEGRUBER_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEDB", t.VALUEDBColumn)
            Columns.Add(_FEGRUBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Each backing field stays Nothing until CreateColumns has run, and the read-only
        ''' properties return the field as it is at that moment.
        ''' </summary>
        Protected _FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEColumn
            End Get
        End Property
        Protected _FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEFICColumn
            End Get
        End Property
        Protected _FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps a table row in a row view owned by this view. The inner row must be a FEGRUBERRow,
        ''' or the cast throws.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRUBERRowView(Me, CType(innerRow, FEGRUBERTable.FEGRUBERRow))
        End Function

        ''' <summary>
        ''' FEGRUBERRowView is the row class that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FEGRUBERRowView)
            End Get
        End Property
    End Class

End Namespace
