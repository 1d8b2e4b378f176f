' Makes up the view half of the partial FICONTEXTView class. It exposes seven of the table's
' columns, VALUE through VALUE2, under names prefixed "FICONTEXT_"; PKEY, REFPKEY and IDX are left
' out. Every constructor passes the view name "LFLD_FICONTEXT", plus either the table or a parent
' row and relation. CreateColumns looks up the "FICONTEXT" table and wraps each chosen table
' column in a view column. FICONTEXTRowView reads and writes through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.LFLD

''' <summary>
''' The view for schema: LFLD_FICONTEXT
''' </summary>
Partial Public Class FICONTEXTView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Class members and properties"
    ''' <summary>
    ''' These fields are assigned only in CreateColumns, so they and the read-only properties below
    ''' return Nothing until it has run.
    ''' </summary>
    Protected _FICONTEXT_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _FICONTEXT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _FICONTEXT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _FICONTEXT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _FICONTEXT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _FICONTEXT_VALUE1Column As Generic.ModelColumn(Of String, String)
    Protected _FICONTEXT_VALUE2Column As Generic.ModelColumn(Of String, String)

    Public ReadOnly Property FICONTEXT_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FICONTEXT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FICONTEXT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FICONTEXT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FICONTEXT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property FICONTEXT_VALUE1Column As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property FICONTEXT_VALUE2Column As Generic.ModelColumn(Of String, String)
        Get
            Return _FICONTEXT_VALUE2Column
        End Get
    End Property

#End Region


#Region "Class building"

    ''' <summary>
    ''' For retrieving with top parent table
    ''' </summary>
    ''' <param name="mt">should be one of the table row</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As FICONTEXTTable)
        ' FICONTEXTTable.CreateView uses this overload when there is no parent row, giving a view
        ' over the whole table.
        MyBase.New("LFLD_FICONTEXT", mt)
    End Sub

    ''' <summary>
    ''' In this case the parameter should be the parent table: For retrieving with parent row 
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation">the relation that connects the parent to this view</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As LFLDView.LFLDRowView, ByVal relation As ModelRelation)
        ' The four parent-row overloads differ only in the parent's type and all forward the same
        ' view name. FICONTEXTTable.CreateView chooses among them by TypeOf tests.
        MyBase.New("LFLD_FICONTEXT", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LFLDView.LFLDTable.LFLDRow, ByVal relation As ModelRelation)
        MyBase.New("LFLD_FICONTEXT", parentRow, relation)
    End Sub

    ''' <summary>
    ''' These two overloads let a row of the FICONTEXT table itself, or a row view over it, act as
    ''' the parent of a new view.
    ''' </summary>
    Public Sub New(ByVal parentRow As FICONTEXTRowView, ByVal relation As ModelRelation)
        MyBase.New("LFLD_FICONTEXT", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FICONTEXTTable.FICONTEXTRow, ByVal relation As ModelRelation)
        MyBase.New("LFLD_FICONTEXT", parentRow, relation)
    End Sub

#End Region

    Protected Overrides Sub CreateColumns()
        ' The key "FICONTEXT" matches the name FICONTEXTTable passes to its base constructor. The
        ' looked-up table is converted to FICONTEXTTable so its typed column fields can be
        ' reached.
        Dim tb As FICONTEXTTable = _tables.Value("FICONTEXT")
        'create view row version of model column
        _FICONTEXT_VALUEColumn = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUE", tb.VALUEColumn)
        Columns.Add(_FICONTEXT_VALUEColumn)
        _FICONTEXT_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEFIC", tb.VALUEFICColumn)
        Columns.Add(_FICONTEXT_VALUEFICColumn)
        _FICONTEXT_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEQMODE", tb.VALUEQMODEColumn)
        Columns.Add(_FICONTEXT_VALUEQMODEColumn)
        _FICONTEXT_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEINFOCONDPARAM", tb.VALUEINFOCONDPARAMColumn)
        Columns.Add(_FICONTEXT_VALUEINFOCONDPARAMColumn)
        _FICONTEXT_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEDB", tb.VALUEDBColumn)
        Columns.Add(_FICONTEXT_VALUEDBColumn)
        _FICONTEXT_VALUE1Column = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUE1", tb.VALUE1Column)
        Columns.Add(_FICONTEXT_VALUE1Column)
        _FICONTEXT_VALUE2Column = New Generic.ModelColumn(Of String, String)("FICONTEXT_VALUE2", tb.VALUE2Column)
        Columns.Add(_FICONTEXT_VALUE2Column)
    End Sub

#Region "Class view row nested type"
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The inner row, typically a table row, is wrapped in a row view whose container is this
        ' view; the typed properties rely on that container.
        Return New FICONTEXTRowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Matches the concrete type that NewRow returns.
            Return GetType(FICONTEXTRowView)
        End Get
    End Property

    Partial Public Class FICONTEXTRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Most display names are the column name without the prefix. FICONTEXT_VALUE shows as
        ''' "FICONTEXT_DESC" and FICONTEXT_VALUEDB shows as "FICONTEXT".
        ''' </summary>
        <System.ComponentModel.DisplayName("FICONTEXT_DESC")>
        Public Property FICONTEXT_VALUE As String
            Get
                ' Values go through the view's wrapping column, not the table column directly.
                ' Reading a property before CreateColumns has run passes Nothing as the column.
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property FICONTEXT_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEFICColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property FICONTEXT_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEQMODEColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property FICONTEXT_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEINFOCONDPARAMColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled with the table's own name rather than its column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FICONTEXT")>
        Public Property FICONTEXT_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEDBColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUEDBColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE1")>
        Public Property FICONTEXT_VALUE1 As String
            Get
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUE1Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUE1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE2")>
        Public Property FICONTEXT_VALUE2 As String
            Get
                ' Like every property here, this casts _container to FICONTEXTView, so the row
                ' view must have been created by a FICONTEXTView.
                Return [Get](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUE2Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, FICONTEXTView).FICONTEXT_VALUE2Column, value)
            End Set
        End Property
    End Class
#End Region

End Class
End Namespace
