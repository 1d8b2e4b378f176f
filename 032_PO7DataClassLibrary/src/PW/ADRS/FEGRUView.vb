' Builds the derived view, table, row and row-view types for this family on top of their base
' types. The table creates rows via NewRow and chooses a view constructor in CreateView from the
' parent row's runtime type. The view turns each inner row into a FEGRURowView in its NewRow.
' Unlike some sibling tables, this one has no CreateChildTables override here.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class FEGRUView
        Inherits BaseTypes.PW.ADRS.FEGRUView

        ''' <summary>
        ''' View over the table alone, used by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUView.FEGRUTable)
            MyBase.New(CType(mt, BaseTypes.PW.ADRS.FEGRUView.FEGRUTable))
        End Sub

        ''' <summary>
        ''' Each parent-row overload upcasts the parent to its base counterpart and passes the
        ''' relation unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable.P5ADRSRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.FEGRUView.FEGRURowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.FEGRUView.FEGRUTable.FEGRURow), relation)
        End Sub

        ''' <summary>
        ''' Always True for views of this type.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The narrowing cast fails with InvalidCastException unless innerRow is a FEGRURow or a
        ''' subclass of it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRUView.FEGRURowView(Me, CType(innerRow, FEGRUView.FEGRUTable.FEGRURow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Pairs with NewRow; both must name the same row-view type.
                Return GetType(FEGRUView.FEGRURowView)
            End Get
        End Property

        Public Class FEGRUTable
            Inherits BaseTypes.PW.ADRS.FEGRUView.FEGRUTable

            ''' <summary>
            ''' Lets Clone create an empty FEGRUTable without a parent table argument.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(CType(parentTable, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable))
            End Sub

            ''' <summary>
            ''' Copies only Expressions and ExtendedProperties into the new instance; rows are not
            ''' carried over by this method.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim Result As ModelTable = New FEGRUView.FEGRUTable()
                MyBase.Expressions.CopyTo(Result.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(Result, ModelRowContainer).ExtendedProperties)
                Return Result
            End Function

            ''' <summary>
            ''' The first matching branch wins. A FEGRURowView, for example, passes the two P5ADRS
            ''' tests without matching and is taken by the third branch. Other types go to the base
            ''' method.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' When there is no parent row, the relation argument is unused.
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New FEGRUView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New FEGRUView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
                    Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
                    Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Binds a new FEGRURow to this table and returns the value produced by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New FEGRUView.FEGRUTable.FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Kept in step with the row class constructed in NewRow.
                    Return GetType(FEGRUView.FEGRUTable.FEGRURow)
                End Get
            End Property

            Public Class FEGRURow
                Inherits BaseTypes.PW.ADRS.FEGRUView.FEGRUTable.FEGRURow

                Public Sub New(ByVal table As FEGRUView.FEGRUTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class FEGRURowView
            Inherits BaseTypes.PW.ADRS.FEGRUView.FEGRURowView

            ''' <summary>
            ''' Called from the view's NewRow with that view as the container.
            ''' </summary>
            Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
