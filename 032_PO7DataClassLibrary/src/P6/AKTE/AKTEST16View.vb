' Presents AKTEST16 data either as one whole table or as the rows that hang off a single parent
' row, and supplies the concrete table, row and row-view types. AKTEST16Table builds its child
' tables, makes new AKTEST16Row objects and, in CreateView, picks a view constructor from the
' run-time type of the parent row it is given. The view then wraps each AKTEST16Row it exposes in
' an AKTEST16RowView tied to that view, so every row view pairs one view with one table row.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
Public Class AKTEST16View
    Inherits BaseTypes.P6.AKTE.AKTEST16View

    ''' <summary>
    ''' Root form: the view is built over the given table with no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST16Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The AKTE overloads take the parent either as a row view or as a plain table row; CreateView
    ''' below chooses among them from the parent's run-time type.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' These overloads let a view hang off another AKTEST16 row, for a relation whose parent side
    ''' is this same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST16RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST16Table.AKTEST16Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The CType throws InvalidCastException for any row that is not an AKTEST16Row, so only rows
    ''' of this table may be passed in.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST16RowView(Me, CType(innerRow, AKTEST16Table.AKTEST16Row))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow above, which always yields an AKTEST16RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST16RowView)
        End Get
    End Property

    Public Class AKTEST16Table
        Inherits BaseTypes.P6.AKTE.AKTEST16View.AKTEST16Table

        ''' <summary>
        ''' Clone needs an instance without a parent table, which this protected constructor
        ''' provides.
        ''' </summary>
        Protected Sub New()

        End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' A fresh, parentless table is built and handed to InitClone, whose result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST16Table)
        End Function

        ''' <summary>
        ''' Each child table is constructed with this table as its parent, BDMERKID first and then
        ''' BDMERKPERSID.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim bdmerkidTable As New BaseTypes.P6.AKTE.AKTEST16View.BDMERKIDTable(Me)
            Dim bdmerkpersidTable As New BaseTypes.P6.AKTE.AKTEST16View.BDMERKPERSIDTable(Me)
        End Sub

        ''' <summary>
        ''' Nothing gives the root view over this table; otherwise the first matching TypeOf test
        ''' wins, and TypeOf also accepts subclasses. For example, an AKTEView.AKTERowView parent
        ''' takes the second branch and is passed, with parentRelation, to that overload.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST16View(Me)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
                Return New AKTEST16View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST16View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST16RowView Then
                Return New AKTEST16View(CType(parentRow, AKTEST16RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST16Table.AKTEST16Row Then
                Return New AKTEST16View(CType(parentRow, AKTEST16Table.AKTEST16Row), parentRelation)
            End If

            ' Any other parent type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Each new row is an AKTEST16Row bound to this table and is passed through InitRow before
        ''' it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST16Row(Me))
        End Function

        ''' <summary>
        ''' Matches the type NewRow creates, so the reported and the actual row type agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST16Row)
            End Get
        End Property


        Public Class AKTEST16Row
            Inherits BaseTypes.P6.AKTE.AKTEST16View.AKTEST16Table.AKTEST16Row

            Public Sub New(ByVal table As AKTEST16Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class AKTEST16RowView
        Inherits BaseTypes.P6.AKTE.AKTEST16View.AKTEST16RowView

        ''' <summary>
        ''' The row view keeps both its containing view and the one table row it exposes; the view's
        ''' NewRow is what creates these.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST16View, ByVal innerRow As AKTEST16Table.AKTEST16Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
