' Presents XDOCST05 data as a view named XDOC_XDOCST05, built either over the table itself or
' beneath a parent row through a ModelRelation. Its columns flatten five string fields of the
' TOPICID child table into the view, each wrapped in a ModelColumn that points back at the child's
' own column. Rows are XDOCST05RowView wrappers around XDOCST05Row instances, and RowType reports
' that same type.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC
    Partial Public Class XDOCST05View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Roots the view directly on an XDOCST05Table; every constructor passes the same view name
        ''' to the base.
        ''' </summary>
        Public Sub New(mt As XDOCST05Table)
            MyBase.New("XDOC_XDOCST05", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the parent's type (view row or table row,
        ''' of XDOC or XDOCST05); all forward the parent and relation unchanged to the base.
        ''' </summary>
        Public Sub New(parentRow As XDOCView.XDOCRowView, relation As ModelRelation)
            MyBase.New("XDOC_XDOCST05", parentRow, relation)
        End Sub

        Public Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As ModelRelation)
            MyBase.New("XDOC_XDOCST05", parentRow, relation)
        End Sub

        Public Sub New(parentRow As XDOCST05RowView, relation As ModelRelation)
            MyBase.New("XDOC_XDOCST05", parentRow, relation)
        End Sub

        Public Sub New(parentRow As XDOCST05Table.XDOCST05Row, relation As ModelRelation)
            MyBase.New("XDOC_XDOCST05", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the entry stored under "TOPICID" is not a
            ' TOPICIDTable.
            Dim childTable As TOPICIDTable = DirectCast(Me._tables.Value("TOPICID"), TOPICIDTable)


            ' The view name is the child column's name with a TOPICID_ prefix, so VALUE becomes
            ' TOPICID_VALUE; the second argument links it to the child's column.
            Me._TOPICID_VALUEColumn = New ModelColumn(Of String, String)("TOPICID_VALUE", childTable.VALUEColumn)
            Me.Columns.Add(Me._TOPICID_VALUEColumn)


            Me._TOPICID_VALUEFICColumn = New ModelColumn(Of String, String)("TOPICID_VALUEFIC", childTable.VALUEFICColumn)
            Me.Columns.Add(Me._TOPICID_VALUEFICColumn)


            Me._TOPICID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TOPICID_VALUEQMODE", childTable.VALUEQMODEColumn)
            Me.Columns.Add(Me._TOPICID_VALUEQMODEColumn)


            Me._TOPICID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TOPICID_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._TOPICID_VALUEINFOCONDPARAMColumn)


            Me._TOPICID_VALUEDBColumn = New ModelColumn(Of String, String)("TOPICID_VALUEDB", childTable.VALUEDBColumn)
            Me.Columns.Add(Me._TOPICID_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Protected so derived parts of the class can assign it; the public property only reads
        ''' it.
        ''' </summary>
        Protected _TOPICID_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TOPICID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TOPICID_VALUEColumn
            End Get
        End Property

        Protected _TOPICID_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TOPICID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._TOPICID_VALUEFICColumn
            End Get
        End Property

        Protected _TOPICID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TOPICID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._TOPICID_VALUEQMODEColumn
            End Get
        End Property

        Protected _TOPICID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TOPICID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._TOPICID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _TOPICID_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TOPICID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._TOPICID_VALUEDBColumn
            End Get
        End Property


        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be an XDOCST05Row, otherwise the cast throws.
            Return New XDOCST05RowView(Me, DirectCast(innerRow, XDOCST05Table.XDOCST05Row))
        End Function

        ''' <summary>
        ''' Kept in step with NewRow, which builds XDOCST05RowView instances.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(XDOCST05RowView)
            End Get
        End Property
    End Class

End Namespace
