' Gives the COMBOBOXDEF level concrete view, table, row and row-view types over the BaseTypes
' classes, so rows, row views and views made at this level keep these subclasses. A COMBOBOXDEF
' table is built with an AKTEST07 table as its parent and builds three value tables, VALUEST00 to
' VALUEST02, beneath itself. CreateView accepts AKTEST07 rows and row views as parents, and also
' COMBOBOXDEF rows and row views. NewRow on the view and NewRow on the table produce the two row
' shapes that RowType reports.
Imports ObroFen.Data.TypeConsts
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE

Namespace P6.AKTE
Public Class COMBOBOXDEFView
    Inherits BaseTypes.P6.AKTE.COMBOBOXDEFView

    ''' <summary>
    ''' Builds a view over the whole given table, with no parent row; CreateView uses this for a
    ''' Nothing parent.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07View.AKTEST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07View.AKTEST07Table.AKTEST07Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Pairs this view with one inner COMBOBOXDEFRow. A row of another type makes DirectCast throw
    ''' InvalidCastException, so only rows from a COMBOBOXDEF table may reach this method.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow(innerRow) builds, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEFRowView)
        End Get
    End Property

    Public Class COMBOBOXDEFTable
        Inherits BaseTypes.P6.AKTE.COMBOBOXDEFView.COMBOBOXDEFTable

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As AKTEST07View.AKTEST07Table)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Creates an empty table through the protected constructor, which takes no parent table,
        ''' and lets InitClone fill it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEFTable())
        End Function

        ''' <summary>
        ''' Builds the VALUEST00, VALUEST01 and VALUEST02 tables in that order, each with this table
        ''' as its parent table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim vCOMBOBOXDEF_VALUEST00 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            Dim vCOMBOBOXDEF_VALUEST01 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            Dim vCOMBOBOXDEF_VALUEST02 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
        End Sub

        ''' <summary>
        ''' Dispatches on the runtime type of parentRow. Nothing gives a view of this whole table,
        ''' and the two AKTEST07 types and the two COMBOBOXDEF types each pick the constructor that
        ''' matches them. Any other row falls back to the base CreateView. For example, a
        ''' COMBOBOXDEFRowView parent passes the first three tests and is handled by the fourth.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEFView(Me)
            End If
            If TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then
                Return New COMBOBOXDEFView(CType(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEST07View.AKTEST07Table.AKTEST07Row Then
                Return New COMBOBOXDEFView(CType(parentRow, AKTEST07View.AKTEST07Table.AKTEST07Row), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates a COMBOBOXDEFRow for this table and returns what InitRow gives back for it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New COMBOBOXDEFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEFRow)
            End Get
        End Property

        Public Class COMBOBOXDEFRow
            Inherits BaseTypes.P6.AKTE.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    Public Class COMBOBOXDEFRowView
        Inherits BaseTypes.P6.AKTE.COMBOBOXDEFView.COMBOBOXDEFRowView

        Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
