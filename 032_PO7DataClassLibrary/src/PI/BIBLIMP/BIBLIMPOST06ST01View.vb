' Binds one table of rows to views that show them, either over the whole table or under a parent
' row. BIBLIMPOST06ST01Table makes its rows through NewRow and picks the matching view constructor
' in CreateView. The view then wraps each table row in a BIBLIMPOST06ST01RowView through its own
' NewRow. A parent may be a row of BIBLIMPOST06View, given either as a view row or as a table row,
' or a row of this same type. Everything else comes from the inherited base types.
Namespace PI.BIBLIMP
    Public Class BIBLIMPOST06ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06ST01View

        ''' <summary>
        ''' Unfiltered view over the given table. CreateView uses it when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLIMPOST06ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent given as a view row of BIBLIMPOST06View. This and the next constructor hand the
        ''' row and the relation linking parent and child to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST06View.BIBLIMPOST06RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row of this same type as parent, in both view-row and table-row form.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST06ST01RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a view row bound to this view. CType throws InvalidCastException if
        ''' innerRow is a row of any other table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New BIBLIMPOST06ST01RowView(Me, CType(innerRow, BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row))
        End Function

        ''' <summary>
        ''' The view exposes BIBLIMPOST06ST01RowView as its row type, while the table's RowType
        ''' below gives the inner BIBLIMPOST06ST01Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLIMPOST06ST01RowView)
            End Get
        End Property


        Public Class BIBLIMPOST06ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table

            ''' <summary>
            ''' The parameterless constructor is reached through Clone, which needs an empty
            ''' instance of this concrete type.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As BIBLIMPOST06View.BIBLIMPOST06Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Builds an empty BIBLIMPOST06ST01Table and returns the result of the base InitClone
            ''' on it, so the clone keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BIBLIMPOST06ST01Table())
            End Function

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow, and the first test
            ''' that matches wins. For example, a BIBLIMPOST06View.BIBLIMPOST06RowView parent takes
            ''' the second branch and yields a view tied to that row through parentRelation. With
            ''' Nothing, parentRelation is ignored and an unfiltered view is returned. Any other row
            ''' type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST06ST01View(Me)
                End If
                If TypeOf parentRow Is BIBLIMPOST06View.BIBLIMPOST06RowView Then
                    Return New BIBLIMPOST06ST01View(CType(parentRow, BIBLIMPOST06View.BIBLIMPOST06RowView), parentRelation)
                End If
                If TypeOf parentRow Is BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row Then
                    Return New BIBLIMPOST06ST01View(CType(parentRow, BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row), parentRelation)
                End If
                If TypeOf parentRow Is BIBLIMPOST06ST01RowView Then
                    Return New BIBLIMPOST06ST01View(CType(parentRow, BIBLIMPOST06ST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row Then
                    Return New BIBLIMPOST06ST01View(CType(parentRow, BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' New rows are always the concrete BIBLIMPOST06ST01Row, passed through InitRow before
            ''' they are returned.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New BIBLIMPOST06ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row)
                End Get
            End Property


            Public Class BIBLIMPOST06ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row

                Public Sub New(ByVal table As BIBLIMPOST06ST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        Public Class BIBLIMPOST06ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06ST01View.BIBLIMPOST06ST01RowView

            Public Sub New(ByVal container As BIBLIMPOST06ST01View, ByVal innerRow As BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


End Namespace
