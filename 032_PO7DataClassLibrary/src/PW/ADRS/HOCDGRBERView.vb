' Derives this family's view, table, row and row view from their base classes so the derived types
' are produced throughout. The table's NewRow creates rows. Its CreateView picks a view
' constructor by testing the parent row's runtime type against P5ADRS rows and row views and this
' family's own types. The view's NewRow wraps each inner row in a HOCDGRBERRowView, and every
' constructor simply upcasts and forwards its arguments.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class HOCDGRBERView
        Inherits BaseTypes.PW.ADRS.HOCDGRBERView

        ''' <summary>
        ''' Parentless view on a table; this is the constructor CreateView uses for a Nothing parent
        ''' row.
        ''' </summary>
        Public Sub New(ByVal mt As HOCDGRBERView.HOCDGRBERTable)
            MyBase.New(CType(mt, BaseTypes.PW.ADRS.HOCDGRBERView.HOCDGRBERTable))
        End Sub

        ''' <summary>
        ''' The parent-row constructors all upcast the typed parent to the base type and pass the
        ''' relation through as received.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable.P5ADRSRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As HOCDGRBERView.HOCDGRBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.HOCDGRBERView.HOCDGRBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow), relation)
        End Sub

        ''' <summary>
        ''' Unconditionally True for this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Narrowing to HOCDGRBERRow throws InvalidCastException for any other ModelRowBase type,
        ''' so the inner row must belong to this family.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HOCDGRBERView.HOCDGRBERRowView(Me, CType(innerRow, HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Names the row-view type built in NewRow; the two must match.
                Return GetType(HOCDGRBERView.HOCDGRBERRowView)
            End Get
        End Property

        Public Class HOCDGRBERTable
            Inherits BaseTypes.PW.ADRS.HOCDGRBERView.HOCDGRBERTable

            ''' <summary>
            ''' Clone depends on this protected constructor to create a same-typed empty table.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(CType(parentTable, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable))
            End Sub

            ''' <summary>
            ''' The result receives this table's Expressions and ExtendedProperties only; this
            ''' method copies no rows or parent.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim Result As ModelTable = New HOCDGRBERView.HOCDGRBERTable()
                MyBase.Expressions.CopyTo(Result.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(Result, ModelRowContainer).ExtendedProperties)
                Return Result
            End Function

            ''' <summary>
            ''' The branches are evaluated in order and the first match returns. A P5ADRSRowView,
            ''' for instance, matches the second branch at once, and a type matching none of the
            ''' listed branches reaches the base method.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' parentRelation is not used when the parent row is Nothing.
                If parentRow Is Nothing Then
                    Return New HOCDGRBERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New HOCDGRBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New HOCDGRBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGRBERView.HOCDGRBERRowView Then
                    Return New HOCDGRBERView(CType(parentRow, HOCDGRBERView.HOCDGRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow Then
                    Return New HOCDGRBERView(CType(parentRow, HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a row owned by this table and returns what InitRow yields for it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Kept consistent with the row class that NewRow instantiates.
                    Return GetType(HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                End Get
            End Property

            Public Class HOCDGRBERRow
                Inherits BaseTypes.PW.ADRS.HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow

                Public Sub New(ByVal table As HOCDGRBERView.HOCDGRBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class HOCDGRBERRowView
            Inherits BaseTypes.PW.ADRS.HOCDGRBERView.HOCDGRBERRowView

            ''' <summary>
            ''' Built by the view's NewRow, which passes itself as the container together with the
            ''' narrowed inner row.
            ''' </summary>
            Public Sub New(ByVal container As HOCDGRBERView, ByVal innerRow As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
