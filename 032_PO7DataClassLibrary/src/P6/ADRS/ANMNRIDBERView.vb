' Supplies concrete subclasses for a base view and its nested table, row and row-view classes, so
' that the factories hand out these derived types. When a view is needed, the table's CreateView
' inspects the parent row's runtime type and calls one of five view constructors, or defers to the
' base. Rows come from the table's NewRow, and the view's NewRow wraps them in row views. The
' RowType properties return the matching derived classes.
Imports ObroFen.Data.Specialized

Namespace P6.ADRS

    Public Class ANMNRIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANMNRIDBERView

#Region "Constructors"

        ''' <summary>
        ''' Root view over a table, with no parent row. The remaining overloads take a parent row
        ''' and relation and are chosen by CreateView.
        ''' </summary>
        Sub New(mt As ANMNRIDBERTable)

            MyBase.New(mt)

        End Sub

        Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Returns True unconditionally.
        ''' </summary>
        Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ANMNRIDBERView.ANMNRIDBERRowView)
            End Get
        End Property
#End Region

#Region "View Factory Methods"
        ''' <summary>
        ''' Builds a row view from this view and innerRow. The DirectCast fails with
        ''' InvalidCastException if innerRow is not an ANMNRIDBERRow or derived from it.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New ANMNRIDBERRowView(Me, DirectCast(innerRow, ANMNRIDBERTable.ANMNRIDBERRow))

        End Function

#End Region
#Region "RowView"

#End Region

        Public Class ANMNRIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANMNRIDBERView.ANMNRIDBERTable

#Region "Constructors"

            ''' <summary>
            ''' Empty protected constructor that Clone relies on to get a new instance for
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Public Methods"
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New ANMNRIDBERTable)

            End Function


            ''' <summary>
            ''' Maps parentRow to a view constructor by runtime type. A null parentRow gives a view
            ''' over this table, and parentRelation is then not used. An ADRSView.ADRSTable.ADRSRow
            ''' parent gives the overload taking that row plus parentRelation. Unrecognised row
            ''' types are passed to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New ANMNRIDBERView(Me)

                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then

                    view = New ANMNRIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)

                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then

                    view = New ANMNRIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)

                ElseIf TypeOf parentRow Is ANMNRIDBERView.ANMNRIDBERRowView Then

                    view = New ANMNRIDBERView(CType(parentRow, ANMNRIDBERView.ANMNRIDBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow Then

                    view = New ANMNRIDBERView(CType(parentRow, ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow), parentRelation)

                Else

                    view = MyBase.CreateView(parentRelation, parentRow)

                End If

                Return view
            End Function


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Binds the new row to this table and runs it through InitRow before returning.
                Return Me.InitRow(New ANMNRIDBERTable.ANMNRIDBERRow(Me))
            End Function

#End Region

#Region "Properties"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' The same class that NewRow creates.
                    Return GetType(ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                End Get
            End Property

#End Region

            Public Class ANMNRIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow

#Region "Constructors"

                Public Sub New(table As ANMNRIDBERTable)

                    MyBase.New(table)

                End Sub

#End Region


#Region "Public Methods"

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Row view made by the view's NewRow, tying one table row to its container view.
        ''' </summary>
        Public Class ANMNRIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ANMNRIDBERView.ANMNRIDBERRowView

#Region "Constructors"

            Public Sub New(container As ANMNRIDBERView, innerRow As ANMNRIDBERTable.ANMNRIDBERRow)

                MyBase.New(container, innerRow)

            End Sub


#End Region

#Region "Public Methods"

#End Region

        End Class
    End Class
End Namespace
