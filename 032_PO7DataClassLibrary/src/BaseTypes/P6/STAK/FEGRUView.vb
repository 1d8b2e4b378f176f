' Provides a typed view over rows stored in the nested FEGRUTable, which holds a key, a parent
' reference, an index and five string value columns. Depending on the parent row it is given,
' CreateView picks one of the view constructors, and each constructor passes the fixed view name
' "STAK_FEGRU" to the base. CreateColumns then looks up the table registered as "FEGRU" and wraps
' five of its value columns in FEGRU_-prefixed view columns, leaving PKEY, REFPKEY and IDX
' unexposed. The view's NewRow wraps each stored FEGRURow in a FEGRURowView, whose properties read
' and write through those view columns. New table rows get their primary key from their
' RowIdentifier in InitRow.
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Imports System.ComponentModel

Namespace BaseTypes.P6.STAK
Partial Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Typed columns-members"
    'Column _FEGRU_VALUE
    Protected _FEGRU_VALUEColumn As ModelColumn(Of System.String, System.String)
    'Column _FEGRU_VALUEFIC
    Protected _FEGRU_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    'Column _FEGRU_VALUEQMODE
    Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    'Column _FEGRU_VALUEINFOCONDPARAM
    Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    'Column _FEGRU_VALUEDB
    Protected _FEGRU_VALUEDBColumn As ModelColumn(Of System.String, System.String)
#End Region

#Region "Constructors" '=======================================
    ''' <summary>
    ''' This builds a root view straight over a table with no parent relation; all five constructors
    ''' give the base the same name "STAK_FEGRU".
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
        MyBase.New("STAK_FEGRU", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors accept the parent either as a row view or as a raw row, of
    ''' STAK or of FEGRU itself, so FEGRU rows can also act as parents of FEGRU views; CreateView
    ''' selects among them by the parent's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
        MyBase.New("STAK_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, ByVal relation As ModelRelation)
        MyBase.New("STAK_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ModelRelation)
        MyBase.New("STAK_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
        MyBase.New("STAK_FEGRU", parentRow, relation)
    End Sub
#End Region '==================================================

#Region "Column Creation" '====================================
    Protected Overrides Sub CreateColumns()
        ' DirectCast raises an InvalidCastException if the entry registered as "FEGRU" is not a
        ' FEGRUTable; every wrapper below depends on this table's column fields.
        Dim d As FEGRUView.FEGRUTable = DirectCast(_tables.Value("FEGRU"), FEGRUView.FEGRUTable)
        ' Each wrapper pairs a view column name (the table column name prefixed with "FEGRU_")
        ' with the matching table column, and passes the two remaining arguments as Nothing; the
        ' order of the Add calls sets the order of the view's columns.
        _FEGRU_VALUEColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUE", d.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_FEGRU_VALUEColumn)
        _FEGRU_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_FEGRU_VALUEFICColumn)
        _FEGRU_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_FEGRU_VALUEQMODEColumn)
        _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
        _FEGRU_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_FEGRU_VALUEDBColumn)
    End Sub
#End Region '==================================================

#Region "Typed columns" '======================================
    ''' <summary>
    ''' These getters only hand out the fields that CreateColumns set, with no lazy creation.
    ''' </summary>
    Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _FEGRU_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _FEGRU_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _FEGRU_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _FEGRU_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _FEGRU_VALUEDBColumn
        End Get
    End Property
#End Region '==================================================

#Region "ViewTable" '===================================================
''' <summary>
''' This table owns the stored columns and rows that FEGRUView wraps; unlike the view, it also
''' carries PKEY, REFPKEY and IDX.
''' </summary>
Public Class FEGRUTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns" '============================================
    ''' <summary>
    ''' PKEY is the only column flagged IsPKey, and InitRow fills the table's primary key column for
    ''' every new row.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY")
    ''' <summary>
    ''' IDX is the only Int32 column; every other column holds strings.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX")
    Public ReadOnly VALUEColumn As New ModelColumn(Of System.String)("VALUE")
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of System.String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of System.String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of System.String)("VALUEDB")
#End Region '=================================================

#Region "FEGRURow" '============================================
    ''' <summary>
    ''' FEGRURow gives typed access by column; every property reaches its column through the row's
    ''' container cast to FEGRUTable.
    ''' </summary>
    Public Class FEGRURow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As FEGRUTable)
            MyBase.New(table)
        End Sub

#Region "typed Access" '=======================================
        ''' <summary>
        ''' If _container is not a FEGRUTable, the DirectCast throws, so these properties work only
        ''' on rows created by this table.
        ''' </summary>
        Public Property PKEY As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).PKEYColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).PKEYColumn, value)
            End Set
        End Property
        Public Property REFPKEY As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).REFPKEYColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).REFPKEYColumn, value)
            End Set
        End Property
        Public Property IDX As System.Int32
            Get
                Return Me.Get(Of System.Int32)(DirectCast(_container, FEGRUTable).IDXColumn)
            End Get
            Set(value As System.Int32)
                Me.Set(Of System.Int32)(DirectCast(_container, FEGRUTable).IDXColumn, value)
            End Set
        End Property
        Public Property VALUE As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).VALUEColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).VALUEColumn, value)
            End Set
        End Property
        Public Property VALUEFIC As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).VALUEFICColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).VALUEFICColumn, value)
            End Set
        End Property
        Public Property VALUEQMODE As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).VALUEQMODEColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).VALUEQMODEColumn, value)
            End Set
        End Property
        Public Property VALUEINFOCONDPARAM As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        Public Property VALUEDB As System.String
            Get
                Return Me.Get(Of System.String)(DirectCast(_container, FEGRUTable).VALUEDBColumn)
            End Get
            Set(value As System.String)
                Me.Set(Of System.String)(DirectCast(_container, FEGRUTable).VALUEDBColumn, value)
            End Set
        End Property

#End Region '==================================================
    End Class
#End Region '=================================================

#Region "Constructors" '=======================================
    ''' <summary>
    ''' The parameterless constructor is protected and is used by Clone; AddColumns runs before
    ''' InitClass, so the columns are already registered when InitClass runs.
    ''' </summary>
    Protected Sub New()
        MyBase.New("FEGRU")
        AddColumns()
        InitClass()
    End Sub
    ''' <summary>
    ''' This constructor ties the table to a STAK parent table, and it adds columns and initialises
    ''' the class in the same order as the parameterless one.
    ''' </summary>
    Public Sub New(ByVal parentTable As STAKView.STAKTable)
        MyBase.New("FEGRU", parentTable)
        AddColumns()
        InitClass()
    End Sub
#End Region '==================================================

#Region "Clone" '==============================================
    ''' <summary>
    ''' Clone creates a new table without a parent table through the protected constructor and hands
    ''' it to the base InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FEGRUTable())
    End Function
#End Region '==================================================

#Region "Construction Helpers" '===============================
    ''' <summary>
    ''' The Add order fixes the table's column order: PKEY first, then REFPKEY, IDX and the five
    ''' value columns.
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

#End Region '==================================================

#Region "Creation HelperCode - Don't touch !" '=================
    ''' <summary>
    ''' The parent row is tested against four types in a fixed order: no parent gives a root view
    ''' over this table. For example, a STAKTable.STAKRow parent reaches the third test and gets the
    ''' STAKRow constructor, and any other type falls through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New FEGRUView(Me)
        If TypeOf (parentRow) Is STAKView.STAKRowView Then Return New FEGRUView(DirectCast(parentRow, STAKView.STAKRowView), parentRelation)
        If TypeOf (parentRow) Is STAKView.STAKTable.STAKRow Then Return New FEGRUView(DirectCast(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
        If TypeOf (parentRow) Is FEGRUView.FEGRURowView Then Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
        If TypeOf (parentRow) Is FEGRUView.FEGRUTable.FEGRURow Then Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
    End Function
    ''' <summary>
    ''' The primary key is set to the row's RowIdentifier, so a caller of NewRow receives a keyed
    ''' row without setting PKEY itself.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function
    ''' <summary>
    ''' Each new table row is passed through InitRow before it is returned, so the primary key is
    ''' always set.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRUTable.FEGRURow(Me))
    End Function
    ''' <summary>
    ''' The table's row type is FEGRURow, while the view's RowType further down reports
    ''' FEGRURowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FEGRUTable.FEGRURow)
        End Get
    End Property
    ''' <summary>
    ''' The table reports itself as a DBTable kind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
            Return enumTableKind.DBTable
        End Get
    End Property
#End Region '==================================================

End Class
#End Region '==============================================================

#Region "ViewRow" '=========================================================
    ''' <summary>
    ''' The view wraps each inner table row in a FEGRURowView; the DirectCast throws if the inner
    ''' row is not a FEGRURow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FEGRURowView)
        End Get
    End Property


#End Region '===============================================================

#Region "FEGRURowView" '=====================================================
    Partial Public Class FEGRURowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' System.ComponentModel readers such as data binding show the DisplayName text. Here
        ''' FEGRU_VALUE is labelled "FEGRU_DESC" and FEGRU_VALUEDB is labelled "FEGRU", so the
        ''' labels do not always match the property names.
        ''' </summary>
        <DisplayName("FEGRU_DESC")>
        Public Property FEGRU_VALUE As  System.String
            Get
                ' Reads and writes go through the view column, not the table column, and depend on
                ' _container being a FEGRUView whose CreateColumns has already run.
                Return Me.Get(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn)
            End Get
            Set(value As  System.String)
                Me.Set(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEFIC")>
        Public Property FEGRU_VALUEFIC As  System.String
            Get
                Return Me.Get(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn)
            End Get
            Set(value As  System.String)
                Me.Set(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property FEGRU_VALUEQMODE As  System.String
            Get
                Return Me.Get(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
            End Get
            Set(value As  System.String)
                Me.Set(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property FEGRU_VALUEINFOCONDPARAM As  System.String
            Get
                Return Me.Get(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As  System.String)
                Me.Set(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property maps to the table's VALUEDB column, but it is labelled simply "FEGRU".
        ''' </summary>
        <DisplayName("FEGRU")>
        Public Property FEGRU_VALUEDB As  System.String
            Get
                Return Me.Get(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn)
            End Get
            Set(value As  System.String)
                Me.Set(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
            End Set
        End Property



    End Class
#End Region '================================================================

End Class
End Namespace
