#Region "Imports"

Imports ObroFen
Imports ObroFen.ModelDBDefinitions
Imports ObroFen.Data



#End Region

Namespace PO.TODO

#Region "TODOST06View Definition"
Public Class TODOST06View
    Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST06View

#Region "Constructors"


    ''' <summary>
    ''' Unparented view over a whole table; CreateView picks this one when it has no parent row.
    ''' </summary>
    Public Sub New(mt As TODOST06Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.TODOView.TODORowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.TODOView.TODOTable.TODORow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST06RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST06Table.TODOST06Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "Properties "

    Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            ' Fixed at True here, overriding the base value.
            Return True
        End Get
    End Property


#End Region

#Region "Methods"

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        Return New TODOST06RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Has to name the same class NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(TODOST06RowView)
        End Get
    End Property

#End Region

#Region "TODOST06Table Definition"

    Public Class TODOST06Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST06View.TODOST06Table

#Region "Constructors"

        ''' <summary>
        ''' Lets Clone create a table with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As PO7DataClassLibrary.PO.TODO.TODOView.TODOTable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Methods"
        Public Overloads Overrides Function Clone() As ModelTable

            Return InitClone(New TODOST06Table)

        End Function

        ''' <summary>
        ''' COMMENTUSERTable is attached with this table as parent. It is the base-type class, not a
        ''' derived view in this namespace.
        ''' </summary>
        Protected Overloads Overrides Sub CreateChildTables()

            Dim NewCommentuser As New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST06View.COMMENTUSERTable(Me)

        End Sub

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

            If parentRow Is Nothing Then

                Return New TODOST06View(Me)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.TODOView.TODORowView Then

                Return New TODOST06View(CType(parentRow, PO7DataClassLibrary.PO.TODO.TODOView.TODORowView), parentRelation)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.TODOView.TODOTable.TODORow Then

                Return New TODOST06View(CType(parentRow, PO7DataClassLibrary.PO.TODO.TODOView.TODOTable.TODORow), parentRelation)

            ElseIf TypeOf parentRow Is TODOST06RowView Then

                Return New TODOST06View(CType(parentRow, TODOST06RowView), parentRelation)

            ElseIf TypeOf parentRow Is TODOST06Table.TODOST06Row Then

                Return New TODOST06View(CType(parentRow, TODOST06Table.TODOST06Row), parentRelation)

            Else

                ' Any parent row class not tested above is handled by the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function


        Public Overrides Function NewRow() As ModelRowBase

            ' The row is created against this table and returned after InitRow has processed it.
            Return InitRow(New TODOST06Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Has to match the row class NewRow builds.
                Return GetType(TODOST06Row)
            End Get
        End Property

#End Region

#Region "TODOST06Row Definition"

        ''' <summary>
        ''' Adds nothing but a constructor to the base-type row.
        ''' </summary>
        Public Class TODOST06Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST06View.TODOST06Table.TODOST06Row

#Region "Constructors"

            Public Sub New(table As TODOST06Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "TODOST06Row Definition"

    ''' <summary>
    ''' Row view produced by this view's NewRow for each inner table row.
    ''' </summary>
    Public Class TODOST06RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST06View.TODOST06RowView

#Region "Constructors"

        Public Sub New(container As TODOST06View, ByVal innerRow As PO7DataClassLibrary.PO.TODO.TODOST06View.TODOST06Table.TODOST06Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class

#End Region

End Class
#End Region

End Namespace
