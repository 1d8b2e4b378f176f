' Supplies the concrete view, table, row and row-view classes for _RELA_RELA on top of their
' generic base types. The table acts as factory: CreateView picks a view constructor from the
' runtime type of the parent row, NewRow makes raw rows, and the view's NewRow wraps one raw row
' in a row view bound to that view. A view hangs either under a BIBLView row or under a _RELA_RELA
' row, so _RELA_RELA views can nest. CreateChildTables builds seven child tables beneath this one.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Generic

Namespace PI.BIBL

#Region "Index _RELA_RELAView"

Public Class _RELA_RELAView
    Inherits BaseTypes.PI.BIBL._RELA_RELAView
#Region "Constructors"
    'View erzeugt Tabelle mit int. View
    Public Sub New(ByVal mt As _RELA_RELAView._RELA_RELATable)
        MyBase.New(mt)
    End Sub
    'View erzeugt Tabelle mit int. View
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit int. View
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region 'Constructors

#Region "Methods"
#End Region 'Methods

#Region "IGUIModelObject implementation"
    ''' <summary>
    ''' True for every instance, independent of parent or data.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region 'IGUIModelObject implementation

#Region "Abstract interface implementierungen"
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The cast throws InvalidCastException when innerRow is not a _RELA_RELARow, so rows from
        ' other table types cannot be wrapped by this view.
        Return New _RELA_RELARowView(Me, DirectCast(innerRow, _RELA_RELATable._RELA_RELARow))
    End Function

    ''' <summary>
    ''' Row-view type of this view; the table's RowType returns the raw row type instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(_RELA_RELARowView)
        End Get
    End Property

#End Region 'Abstract interface implementierungen

#Region "class _RELA_RELATable"

    Public Class _RELA_RELATable
        Inherits BaseTypes.PI.BIBL._RELA_RELAView._RELA_RELATable
#Region "Constructors"
        ''' <summary>
        ''' Parameterless so that Clone can make a fresh instance of this derived type, without a
        ''' parent table, for InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub
        ''' <summary>
        ''' The parent must be a BIBLTable, which matches the BIBLView row types that CreateView
        ''' accepts as parents.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
            MyBase.New(parentTable)
        End Sub
#End Region 'Constructors

#Region "Methods"
        Public Overrides Function Clone() As ModelTable
            ' Passing a new instance of this class keeps the clone's type as _RELA_RELATable
            ' rather than the base type.
            Return MyBase.InitClone(New _RELA_RELATable())
        End Function

#End Region 'Methods

#Region "Abstract interface implementierungen"
        Protected Overrides Sub CreateChildTables()
            Dim tab As ModelTable = Nothing
            ' Seven child tables are built in the order listed, and each one receives this table
            ' as its parent.
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_USERDATZUIDBERTable(Me)
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_USERDATAENIDBERTable(Me)
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_LEFTCONTEXTTable(Me)
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_LEFTPKEYTable(Me)
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_RIGHTCONTEXTTable(Me)
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_RIGHTPKEYTable(Me)
            tab = New BaseTypes.PI.BIBL._RELA_RELAView._RELA_RELATIONTable(Me)
        End Sub

        ''' <summary>
        ''' Checks are made in order: Nothing first, giving a view over the whole table, then the
        ''' BIBLView row view, the BIBLView raw row, and the two _RELA_RELA row types. Example: a
        ''' BIBLRow parent selects the constructor taking BIBLTable.BIBLRow, together with
        ''' parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If (parentRow Is Nothing) Then
                Return New _RELA_RELAView(Me)
            ElseIf (TypeOf (parentRow) Is BIBLView.BIBLRowView) Then
                Return New _RELA_RELAView(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow) Then
                Return New _RELA_RELAView(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
            ElseIf (TypeOf (parentRow) Is _RELA_RELAView._RELA_RELARowView) Then
                Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is _RELA_RELAView._RELA_RELATable._RELA_RELARow) Then
                Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
            End If
            ' Only parent rows that match none of the four types reach the base CreateView.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row gets this table as its owner before the base InitRow prepares it.
            Return MyBase.InitRow(New _RELA_RELATable._RELA_RELARow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(_RELA_RELATable._RELA_RELARow)
            End Get
        End Property

#End Region 'Abstract interface implementierungen

#Region "class _RELA_RELARow"

        Public Class _RELA_RELARow
            Inherits BaseTypes.PI.BIBL._RELA_RELAView._RELA_RELATable._RELA_RELARow
#Region "Constructors"
            Public Sub New(ByVal table As _RELA_RELATable)
                MyBase.New(table)
            End Sub
#End Region 'Constructors

        End Class '_RELA_RELARow
#End Region 'class _RELA_RELARow

    End Class '_RELA_RELATable
#End Region 'class _RELA_RELATable

#Region "class _RELA_RELARowView"

    Public Class _RELA_RELARowView
        Inherits BaseTypes.PI.BIBL._RELA_RELAView._RELA_RELARowView
#Region "Constructors"
        Public Sub New(ByVal container As _RELA_RELAView, ByVal innerRow As _RELA_RELATable._RELA_RELARow)
            ' The row view keeps both its view and the raw row it wraps.
            MyBase.New(container, innerRow)
        End Sub
#End Region 'Constructors

#Region "Methods"
#End Region 'Methods

    End Class '_RELA_RELARowView
#End Region 'class _RELA_RELARowView

End Class '_RELA_RELAView
#End Region 'Index _RELA_RELAView
End Namespace 'PO7DataClassLibrary.PI.BIBL
