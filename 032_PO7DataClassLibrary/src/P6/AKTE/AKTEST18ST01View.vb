' Provides AKTEST18ST01 data as a view over the whole table or over the rows under one parent row,
' where the parent comes from AKTEST18 rather than AKTE. AKTEST18ST01Table is created by
' AKTEST18Table with that table as its parent, and in turn creates one child table of its own.
' CreateView turns the type of a parent row into the right view constructor, and the view wraps
' each AKTEST18ST01Row in an AKTEST18ST01RowView bound to that view.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
Public Class AKTEST18ST01View
    Inherits BaseTypes.P6.AKTE.AKTEST18ST01View

    ''' <summary>
    ''' Only a table: the view spans that table and has no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST18ST01Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The parent here is an AKTEST18 record, given as a row view or as a table row; this matches
    ''' the AKTEST18Table parent of the table class below.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST18View.AKTEST18RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST18View.AKTEST18Table.AKTEST18Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' For a relation that leads from AKTEST18ST01 back to itself, the parent is a row of this same
    ''' table.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST18ST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST18ST01Table.AKTEST18ST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Rows that are not AKTEST18ST01Row make this CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST18ST01RowView(Me, CType(innerRow, AKTEST18ST01Table.AKTEST18ST01Row))
    End Function

    ''' <summary>
    ''' Reports the AKTEST18ST01RowView type, the only type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST18ST01RowView)
        End Get
    End Property

    Public Class AKTEST18ST01Table
        Inherits BaseTypes.P6.AKTE.AKTEST18ST01View.AKTEST18ST01Table

        ''' <summary>
        ''' Lets Clone build a copy that is not attached to any AKTEST18 table.
        ''' </summary>
        Protected Sub New()

        End Sub

        ''' <summary>
        ''' AKTEST18Table's CreateChildTables calls this constructor, passing itself.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST18View.AKTEST18Table)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Clone builds an unattached instance and returns what InitClone makes of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST18ST01Table)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' One child table, KLASSMRID, is created with this table as its parent.
            Dim klassmridTable As New BaseTypes.P6.AKTE.AKTEST18ST01View.KLASSMRIDTable(Me)
        End Sub

        ''' <summary>
        ''' Nothing yields a root view; otherwise the first TypeOf test that holds, subclasses
        ''' included, picks the constructor. Given an AKTEST18View.AKTEST18RowView, the second
        ''' branch runs and passes it with parentRelation to the AKTEST18 row-view overload.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST18ST01View(Me)
            ElseIf TypeOf (parentRow) Is AKTEST18View.AKTEST18RowView Then
                Return New AKTEST18ST01View(CType(parentRow, AKTEST18View.AKTEST18RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST18View.AKTEST18Table.AKTEST18Row Then
                Return New AKTEST18ST01View(CType(parentRow, AKTEST18View.AKTEST18Table.AKTEST18Row), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST18ST01RowView Then
                Return New AKTEST18ST01View(CType(parentRow, AKTEST18ST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST18ST01Table.AKTEST18ST01Row Then
                Return New AKTEST18ST01View(CType(parentRow, AKTEST18ST01Table.AKTEST18ST01Row), parentRelation)
            End If

            ' Other parent types go to the base method.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Builds an AKTEST18ST01Row for this table and returns the InitRow result.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST18ST01Row(Me))
        End Function

        ''' <summary>
        ''' Same type as NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST18ST01Row)
            End Get
        End Property


        Public Class AKTEST18ST01Row
            Inherits BaseTypes.P6.AKTE.AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row

            Public Sub New(ByVal table As AKTEST18ST01Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class AKTEST18ST01RowView
        Inherits BaseTypes.P6.AKTE.AKTEST18ST01View.AKTEST18ST01RowView

        ''' <summary>
        ''' The row view ties this view to one AKTEST18ST01Row; the view's NewRow is where it is
        ''' created.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST18ST01View, ByVal innerRow As AKTEST18ST01Table.AKTEST18ST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
