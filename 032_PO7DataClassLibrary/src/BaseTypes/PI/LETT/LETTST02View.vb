' Completes the partial LETTST02View: a view over LETTST02Table that adds twelve alias columns for
' the value columns of its CLASSID child table, plus a row view that exposes them as properties.
' Every constructor passes the view name "LETT_LETTST02" together with either the table or a
' parent row and relation, matching the cases that LETTST02Table.CreateView dispatches on.
' CreateColumns takes the CLASSID table from _tables and binds each alias to its source column.
' The alias properties return those fields, which stay Nothing until CreateColumns runs, and
' NewRow wraps each LETTST02Row in a LETTST02RowView that reads and writes through the aliases.
Option Explicit On
Option Strict On

Namespace BaseTypes.PI.LETT
Partial Public Class LETTST02View
    Inherits ObroFen.Data.Specialized.ModelView

    'Columns (Alias for Reports)
    Protected _CLASSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Each alias is a two-type ModelColumn built in CreateColumns from one CLASSIDTable column;
    ''' PKEY, REFPKEY and IDX of CLASSID get no alias.
    ''' </summary>
    Protected _CLASSID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The VALUEDB alias is the one the row view shows under the display name "CLASSID".
    ''' </summary>
    Protected _CLASSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CLASSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


#Region " View "
    '
    'Constructor for view if the model table is of type LETTST02View.LETTST02Table
    '
    Public Sub New(mt As LETTST02View.LETTST02Table)
        ' Top-level view over the table; CreateView uses this constructor when no parent row is
        ' given.
        MyBase.New("LETT_LETTST02", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    '
    'Constructor for nested view if the parent row is of type LETTView.LETTRowView
    '
    Public Sub New(parentRow As LETTView.LETTRowView, relation As ObroFen.Data.ModelRelation)
        ' Nested under a LETT row view; the cast to ModelRowBase selects the base constructor that
        ' takes a parent row and a relation.
        MyBase.New("LETT_LETTST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub
    '
    'Constructor for nested view if the parent row is of type LETTView.LETTTable.LETTRow
    '
    Public Sub New(parentRow As LETTView.LETTTable.LETTRow, relation As ObroFen.Data.ModelRelation)
        ' Nested under a plain LETT row, through the same base constructor.
        MyBase.New("LETT_LETTST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub
    '
    'Constructor for nested view if the parent row is of type LETTST02View.LETTST02RowView
    '
    Public Sub New(parentRow As LETTST02View.LETTST02RowView, relation As ObroFen.Data.ModelRelation)
        ' Nested under a LETTST02 row view, the case CreateView handles for a LETTST02RowView
        ' parent.
        MyBase.New("LETT_LETTST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub
    '
    'Constructor for nested view if the parent row is of type LETTST02View.LETTST02Table.LETTST02Row
    '
    Public Sub New(parentRow As LETTST02View.LETTST02Table.LETTST02Row, relation As ObroFen.Data.ModelRelation)
        ' Nested under a plain LETTST02Row.
        MyBase.New("LETT_LETTST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    '
    'Initialize the columns
    '
    Protected Overrides Sub CreateColumns()
        ' The bang operator looks up _tables with the string key "CLASSID"; DirectCast throws if
        ' that entry is not a CLASSIDTable, so this view relies on the CLASSID child table being
        ' present.
        Dim m As CLASSIDTable = DirectCast(_tables!CLASSID, CLASSIDTable)
        ' Each alias is named "CLASSID_" plus its source column name and is added to Columns as
        ' soon as it is built, giving the order VALUE, VALUE1 to VALUE7, VALUEDB, VALUEFIC,
        ' VALUEINFOCONDPARAM, VALUEQMODE.
        _CLASSID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE", m.VALUEColumn)
        Columns.Add(_CLASSID_VALUEColumn)
        _CLASSID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE1", m.VALUE1Column)
        Columns.Add(_CLASSID_VALUE1Column)
        _CLASSID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE2", m.VALUE2Column)
        Columns.Add(_CLASSID_VALUE2Column)
        _CLASSID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE3", m.VALUE3Column)
        Columns.Add(_CLASSID_VALUE3Column)
        _CLASSID_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE4", m.VALUE4Column)
        Columns.Add(_CLASSID_VALUE4Column)
        _CLASSID_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE5", m.VALUE5Column)
        Columns.Add(_CLASSID_VALUE5Column)
        _CLASSID_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE6", m.VALUE6Column)
        Columns.Add(_CLASSID_VALUE6Column)
        _CLASSID_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUE7", m.VALUE7Column)
        Columns.Add(_CLASSID_VALUE7Column)
        ' VALUEDB is aliased after VALUE7 here, while in CLASSIDTable it is registered before
        ' VALUE1.
        _CLASSID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUEDB", m.VALUEDBColumn)
        Columns.Add(_CLASSID_VALUEDBColumn)
        _CLASSID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUEFIC", m.VALUEFICColumn)
        Columns.Add(_CLASSID_VALUEFICColumn)
        _CLASSID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUEINFOCONDPARAM", m.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CLASSID_VALUEINFOCONDPARAMColumn)
        _CLASSID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CLASSID_VALUEQMODE", m.VALUEQMODEColumn)
        Columns.Add(_CLASSID_VALUEQMODEColumn)
    End Sub
#End Region

#Region " Column Properties "
    '
    'Columns
    '
    Public ReadOnly Property CLASSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Returns the field set by CreateColumns; before that call it is Nothing, and the row
            ' view properties would pass Nothing to Get and Set.
            Return Me._CLASSID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE6Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Alias of the column that LETTST02Row.CLASSID reads and writes.
            Return Me._CLASSID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property CLASSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._CLASSID_VALUEQMODEColumn
        End Get
    End Property
#End Region

#Region " Row "
    '
    'Protected NewRow() for LinkView
    '
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Wraps an inner table row in a row view bound to this view; DirectCast throws unless
        ' innerRow is a LETTST02Row.
        Return New LETTST02View.LETTST02RowView(Me, DirectCast(innerRow, LETTST02View.LETTST02Table.LETTST02Row))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Reports the row view type that NewRow builds, not the table's LETTST02Row.
            Return GetType(LETTST02View.LETTST02RowView)
        End Get
    End Property

    '
    'Row() for LinkView
    '
    Partial Public Class LETTST02RowView
        Inherits ObroFen.Data.ModelRowView
        '
        'Property CLASSID_VALUE
        '
        <System.ComponentModel.DisplayName("CLASSID_DESC")> _
        Public Property CLASSID_VALUE As String
            Get
                ' Displayed as "CLASSID_DESC", matching LETTST02Row.CLASSID_DESC, which also reads
                ' the CLASSID row's VALUE; every property here reaches its alias by casting
                ' _container to LETTST02View.
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEColumn, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE1
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE1")> _
        Public Property CLASSID_VALUE1 As String
            Get
                ' VALUE1 to VALUE7 are shown under their own alias names and are the columns
                ' LETTST02Row.CLASSID clears when the code changes.
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE1Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE2
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE2")> _
        Public Property CLASSID_VALUE2 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE2Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE3
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE3")> _
        Public Property CLASSID_VALUE3 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE3Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE4
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE4")> _
        Public Property CLASSID_VALUE4 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE4Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE5
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE5")> _
        Public Property CLASSID_VALUE5 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE5Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE5Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE6
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE6")> _
        Public Property CLASSID_VALUE6 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE6Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE6Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUE7
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUE7")> _
        Public Property CLASSID_VALUE7 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE7Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUE7Column, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUEDB
        '
        <System.ComponentModel.DisplayName("CLASSID")> _
        Public Property CLASSID_VALUEDB As String
            Get
                ' Displayed as "CLASSID" to match LETTST02Row.CLASSID; this setter itself only
                ' calls Set on the VALUEDB alias, without the copying to VALUE and the clearing of
                ' VALUE1 to VALUE7 that LETTST02Row.CLASSID performs.
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEDBColumn, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUEFIC
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUEFIC")> _
        Public Property CLASSID_VALUEFIC As String
            Get
                ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are aliased here but are left
                ' unchanged by LETTST02Row.CLASSID when the code changes.
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEFICColumn, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUEINFOCONDPARAM
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUEINFOCONDPARAM")> _
        Public Property CLASSID_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        '
        'Property CLASSID_VALUEQMODE
        '
        <System.ComponentModel.DisplayName("CLASSID_VALUEQMODE")> _
        Public Property CLASSID_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, LETTST02View).CLASSID_VALUEQMODEColumn, value)
            End Set
        End Property
    End Class
#End Region
End Class
End Namespace
