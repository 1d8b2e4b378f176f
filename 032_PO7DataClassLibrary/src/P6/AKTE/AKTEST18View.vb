' Exposes AKTEST18 data as either the full table or the rows of one AKTE parent row, and acts as
' parent to the AKTEST18ST01 table. AKTEST18Table creates the AKTEST18ST01 subclass table and a
' KLASSMRLD table, makes AKTEST18Row objects and, in CreateView, matches the parent row's type to
' a view constructor. The view wraps each AKTEST18Row in an AKTEST18RowView linked to that view;
' AKTEST18ST01View takes these AKTEST18 row views and rows as its parents.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
Public Class AKTEST18View
    Inherits BaseTypes.P6.AKTE.AKTEST18View

    ''' <summary>
    ''' A view over the whole given table, with no parent or relation.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST18Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' An AKTE parent may come as a row view or as a table row; CreateView decides which overload
    ''' to call.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A relation from AKTEST18 to itself supplies an AKTEST18 row as the parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST18RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST18Table.AKTEST18Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The CType throws InvalidCastException unless innerRow is an AKTEST18Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST18RowView(Me, CType(innerRow, AKTEST18Table.AKTEST18Row))
    End Function

    ''' <summary>
    ''' Always AKTEST18RowView, matching NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST18RowView)
        End Get
    End Property

    Public Class AKTEST18Table
        Inherits BaseTypes.P6.AKTE.AKTEST18View.AKTEST18Table

        ''' <summary>
        ''' Lets Clone create a table without an AKTE parent.
        ''' </summary>
        Protected Sub New()

        End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' An empty, unattached table goes to InitClone, and its result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST18Table)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The AKTEST18ST01 table is the subclass from this namespace, not the BaseTypes one,
            ' and is created before KLASSMRLD; both get this table as parent.
            Dim aktest18st01Table As New AKTEST18ST01View.AKTEST18ST01Table(Me)
            Dim klassmrldTable As New BaseTypes.P6.AKTE.AKTEST18View.KLASSMRLDTable(Me)
        End Sub

        ''' <summary>
        ''' Nothing produces a root view; otherwise the tests run in order and the first TypeOf
        ''' match, subclasses included, wins. An AKTEST18RowView parent, for example, fails two
        ''' tests and reaches the third branch.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST18View(Me)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
                Return New AKTEST18View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST18View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST18RowView Then
                Return New AKTEST18View(CType(parentRow, AKTEST18RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST18Table.AKTEST18Row Then
                Return New AKTEST18View(CType(parentRow, AKTEST18Table.AKTEST18Row), parentRelation)
            End If

            ' Any unmatched parent type is passed to the base method.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates an AKTEST18Row for this table and returns what InitRow gives back.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST18Row(Me))
        End Function

        ''' <summary>
        ''' Agrees with NewRow, which only builds AKTEST18Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST18Row)
            End Get
        End Property


        Public Class AKTEST18Row
            Inherits BaseTypes.P6.AKTE.AKTEST18View.AKTEST18Table.AKTEST18Row

            Public Sub New(ByVal table As AKTEST18Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class AKTEST18RowView
        Inherits BaseTypes.P6.AKTE.AKTEST18View.AKTEST18RowView

        ''' <summary>
        ''' Each row view joins this view to one AKTEST18Row and is created by the view's NewRow.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST18View, ByVal innerRow As AKTEST18Table.AKTEST18Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
