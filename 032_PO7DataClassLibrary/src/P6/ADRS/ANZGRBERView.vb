' Provides the concrete view, table, row and row-view classes over their base counterparts, so
' that framework factories return these derived types. CreateView on the table selects a view
' constructor according to the parent row's runtime type, with the base as fallback. The table's
' NewRow makes derived rows, and the view's NewRow wraps each one in a row view. Clone starts from
' a fresh derived table, and both RowType properties name the classes their factories produce.
Imports ObroFen.Data.Specialized

Namespace P6.ADRS

    Public Class ANZGRBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANZGRBERView

#Region "Constructors"

        ''' <summary>
        ''' Constructs a view directly over a table. The four following overloads link the view to a
        ''' parent row through a relation and are selected by CreateView.
        ''' </summary>
        Sub New(mt As ANZGRBERTable)

            MyBase.New(mt)

        End Sub

        Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ANZGRBERView.ANZGRBERRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ANZGRBERView.ANZGRBERTable.ANZGRBERRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Always True here.
        ''' </summary>
        Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ANZGRBERView.ANZGRBERRowView)
            End Get
        End Property
#End Region

#Region "View Factory Methods"
        ''' <summary>
        ''' Wraps innerRow in a row view owned by this view. The DirectCast throws
        ''' InvalidCastException unless innerRow is an ANZGRBERRow or a subclass.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New ANZGRBERRowView(Me, DirectCast(innerRow, ANZGRBERTable.ANZGRBERRow))

        End Function

#End Region
#Region "RowView"

#End Region

        Public Class ANZGRBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANZGRBERView.ANZGRBERTable

#Region "Constructors"

            ''' <summary>
            ''' Lets Clone create an empty table for InitClone to receive.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Public Methods"
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New ANZGRBERTable)

            End Function


            ''' <summary>
            ''' Branches on parentRow's runtime type. Nothing yields a root view over this table and
            ''' ignores parentRelation. Each of the four known row types is cast and passed with
            ''' parentRelation; for example, an ANZGRBERTable.ANZGRBERRow uses the overload for that
            ''' row class. Any other type is left to the base class.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New ANZGRBERView(Me)

                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then

                    view = New ANZGRBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)

                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then

                    view = New ANZGRBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)

                ElseIf TypeOf parentRow Is ANZGRBERView.ANZGRBERRowView Then

                    view = New ANZGRBERView(CType(parentRow, ANZGRBERView.ANZGRBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is ANZGRBERView.ANZGRBERTable.ANZGRBERRow Then

                    view = New ANZGRBERView(CType(parentRow, ANZGRBERView.ANZGRBERTable.ANZGRBERRow), parentRelation)

                Else

                    view = MyBase.CreateView(parentRelation, parentRow)

                End If

                Return view
            End Function


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates the row for this table and returns it after InitRow has handled it.
                Return Me.InitRow(New ANZGRBERTable.ANZGRBERRow(Me))
            End Function

#End Region

#Region "Properties"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the row class returned by NewRow.
                    Return GetType(ANZGRBERView.ANZGRBERTable.ANZGRBERRow)
                End Get
            End Property

#End Region

            Public Class ANZGRBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANZGRBERView.ANZGRBERTable.ANZGRBERRow

#Region "Constructors"

                Public Sub New(table As ANZGRBERTable)

                    MyBase.New(table)

                End Sub

#End Region


#Region "Public Methods"

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Created by the view's NewRow, this holds one table row together with its owning view.
        ''' </summary>
        Public Class ANZGRBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANZGRBERView.ANZGRBERRowView

#Region "Constructors"

            Public Sub New(container As ANZGRBERView, innerRow As ANZGRBERTable.ANZGRBERRow)

                MyBase.New(container, innerRow)

            End Sub


#End Region

#Region "Public Methods"

#End Region

        End Class
    End Class
End Namespace
