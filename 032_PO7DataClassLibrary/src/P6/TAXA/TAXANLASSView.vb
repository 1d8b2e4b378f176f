' Defines the TAXANLASS view, its table and its row types. TAXANLASSTable hangs under a TAXA table
' and creates TAXANLASSRow objects. CreateView chooses among five view constructors by the parent
' row's runtime type. The view wraps each inner row in a TAXANLASSRowView when its NewRow override
' is called. Every member forwards to its BaseTypes counterpart and adds only these type choices.
Imports ObroFen.Data

Namespace P6.TAXA
    Public Class TAXANLASSView
        Inherits BaseTypes.P6.TAXA.TAXANLASSView

#Region "Konstruktoren"

        ''' <summary>
        ''' Table-wide view with no parent row. CreateView returns this form when the parent row is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As TAXANLASSTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This overload and the next three restrict the view to one parent row. The parent is a
        ''' TAXA row or a TAXANLASS row, given either as a row view or as a raw table row.
        ''' </summary>
        Public Sub New(parentRow As TAXAView.TAXARowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As TAXAView.TAXATable.TAXARow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(parentRow As TAXANLASSView.TAXANLASSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As TAXANLASSView.TAXANLASSTable.TAXANLASSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Fixed at True, marking the view as GUI compatible.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Pairs each inner row with a TAXANLASSRowView bound to this view. The CType cast fails
        ''' with InvalidCastException for any row that is not a TAXANLASSRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TAXANLASSView.TAXANLASSRowView(Me, CType(innerRow, TAXANLASSView.TAXANLASSTable.TAXANLASSRow))
        End Function

        ''' <summary>
        ''' Names the row-view wrapper type, which differs from the table's RowType.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TAXANLASSView.TAXANLASSRowView)
            End Get
        End Property

#Region "TAXANLASSTable"

        Public Class TAXANLASSTable
            Inherits BaseTypes.P6.TAXA.TAXANLASSView.TAXANLASSTable

#Region "Konstruktoren"

            Protected Sub New()
                ' Für Klonen und Serialisation nötig
            End Sub

            ''' <summary>
            ''' The TAXA table passed in becomes this table's parent in the base class.
            ''' </summary>
            Public Sub New(ByVal parentTable As TAXAView.TAXATable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' An empty copy is built with the protected constructor, and the base InitClone
            ''' produces the returned clone from it.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New TAXANLASSView.TAXANLASSTable)
            End Function

            ''' <summary>
            ''' Nothing gives a table-wide view. A TAXA or TAXANLASS row, as a row view or as a
            ''' table row, gives a view scoped under that row. Any other parent type is left to the
            ''' base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New TAXANLASSView(Me)
                ElseIf TypeOf parentRow Is TAXAView.TAXARowView Then
                    Return New TAXANLASSView(DirectCast(parentRow, TAXAView.TAXARowView), parentRelation)
                ElseIf TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
                    Return New TAXANLASSView(DirectCast(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)

                ElseIf TypeOf parentRow Is TAXANLASSView.TAXANLASSRowView Then
                    Return New TAXANLASSView(DirectCast(parentRow, TAXANLASSView.TAXANLASSRowView), parentRelation)
                ElseIf TypeOf parentRow Is TAXANLASSView.TAXANLASSTable.TAXANLASSRow Then
                    Return New TAXANLASSView(DirectCast(parentRow, TAXANLASSView.TAXANLASSTable.TAXANLASSRow), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The row is created for this table and initialised by the base InitRow before it is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return MyBase.InitRow(New TAXANLASSView.TAXANLASSTable.TAXANLASSRow(Me))
            End Function

            ''' <summary>
            ''' Has to name the same class that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TAXANLASSView.TAXANLASSTable.TAXANLASSRow)
                End Get
            End Property

#Region "TAXANLASSRow"

            Public Class TAXANLASSRow
                Inherits BaseTypes.P6.TAXA.TAXANLASSView.TAXANLASSTable.TAXANLASSRow

                Public Sub New(ByVal table As TAXANLASSView.TAXANLASSTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region ' TAXANLASSTable

#Region "TAXANLASSRowView"

        Public Class TAXANLASSRowView
            Inherits BaseTypes.P6.TAXA.TAXANLASSView.TAXANLASSRowView

            Public Sub New(ByVal container As TAXANLASSView, ByVal innerRow As TAXANLASSView.TAXANLASSTable.TAXANLASSRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region '  TAXANLASSRowView

    End Class

End Namespace
