' Defines the SORTKYBER view, its table and its row types. SORTKYBERTable is created under a TAXA
' table and makes its rows through NewRow. CreateView picks a SORTKYBERView constructor by the
' runtime type of the parent row. The view then wraps each inner SORTKYBERRow in a
' SORTKYBERRowView through its own NewRow override. All members pass their arguments to the
' BaseTypes classes, which do the real work.
Imports ObroFen.Data


Namespace P6.TAXA
    Public Class SORTKYBERView
        Inherits BaseTypes.P6.TAXA.SORTKYBERView

#Region "Konstruktoren"

        ''' <summary>
        ''' Builds a view over the whole table with no parent row. CreateView uses this constructor
        ''' when it gets Nothing as the parent row.
        ''' </summary>
        Public Sub New(ByVal mt As SORTKYBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This constructor and the three below scope the view under one parent row. The parent is
        ''' either a TAXA row or another SORTKYBER row, and each can come as a row view or as a raw
        ''' table row.
        ''' </summary>
        Public Sub New(parentRow As TAXAView.TAXARowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As TAXAView.TAXATable.TAXARow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(parentRow As SORTKYBERView.SORTKYBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As SORTKYBERView.SORTKYBERTable.SORTKYBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Always True, so this view reports itself as GUI compatible, like the document classes
        ''' do.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view. CType throws
        ''' InvalidCastException if the inner row is not a SORTKYBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New SORTKYBERView.SORTKYBERRowView(Me, CType(innerRow, SORTKYBERView.SORTKYBERTable.SORTKYBERRow))
        End Function

        ''' <summary>
        ''' Names the wrapper type that NewRow(innerRow) produces, not the table's own row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SORTKYBERView.SORTKYBERRowView)
            End Get
        End Property

#Region "SORTKYBERTable"

        Public Class SORTKYBERTable
            Inherits BaseTypes.P6.TAXA.SORTKYBERView.SORTKYBERTable

#Region "Konstruktoren"

            Protected Sub New()
                ' Für Klonen und Serialisation nötig
            End Sub

            ''' <summary>
            ''' A SORTKYBER table always sits under a TAXA table, which is passed to the base
            ''' constructor as its parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As TAXAView.TAXATable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' Creates an empty instance through the protected constructor and returns whatever the
            ''' base InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New SORTKYBERView.SORTKYBERTable)
            End Function

            ''' <summary>
            ''' Each parent type gets its own constructor. For example, a TAXARowView goes to the
            ''' TAXARowView overload, and Nothing gives a table-wide view. A parent of any other
            ''' type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New SORTKYBERView(Me)
                ElseIf TypeOf parentRow Is TAXAView.TAXARowView Then
                    Return New SORTKYBERView(DirectCast(parentRow, TAXAView.TAXARowView), parentRelation)
                ElseIf TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
                    Return New SORTKYBERView(DirectCast(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)

                ElseIf TypeOf parentRow Is SORTKYBERView.SORTKYBERRowView Then
                    Return New SORTKYBERView(DirectCast(parentRow, SORTKYBERView.SORTKYBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SORTKYBERView.SORTKYBERTable.SORTKYBERRow Then
                    Return New SORTKYBERView(DirectCast(parentRow, SORTKYBERView.SORTKYBERTable.SORTKYBERRow), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The new SORTKYBERRow is bound to this table, then passed through the base InitRow
            ''' before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return MyBase.InitRow(New SORTKYBERView.SORTKYBERTable.SORTKYBERRow(Me))
            End Function

            ''' <summary>
            ''' Must match the class created in NewRow. The view's RowType names the wrapper class
            ''' instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SORTKYBERView.SORTKYBERTable.SORTKYBERRow)
                End Get
            End Property

#Region "SORTKYBERRow"

            Public Class SORTKYBERRow
                Inherits BaseTypes.P6.TAXA.SORTKYBERView.SORTKYBERTable.SORTKYBERRow

                Public Sub New(ByVal table As SORTKYBERView.SORTKYBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region ' SORTKYBERTable

#Region "SORTKYBERRowView"

        Public Class SORTKYBERRowView
            Inherits BaseTypes.P6.TAXA.SORTKYBERView.SORTKYBERRowView

            Public Sub New(ByVal container As SORTKYBERView, ByVal innerRow As SORTKYBERView.SORTKYBERTable.SORTKYBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region '  SORTKYBERRowView

    End Class

End Namespace
