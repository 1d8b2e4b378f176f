' Derives concrete classes from a base view family so that views, tables, rows and row views for
' this data come out as these types. The table's CreateView tests the parent row's runtime type
' and calls the matching view constructor, or falls back to the base. NewRow on the table creates
' derived rows, and NewRow on the view wraps them in derived row views. Clone copies into a fresh
' derived table, and each RowType reports the class its factory builds.
Imports ObroFen.Data.Specialized

Namespace P6.ADRS

    Public Class AKTIONBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.AKTIONBERView

#Region "Constructors"

        ''' <summary>
        ''' Builds an unparented view over the given table. The four overloads below instead attach
        ''' the view to a parent row via a relation.
        ''' </summary>
        Sub New(mt As AKTIONBERTable)

            MyBase.New(mt)

        End Sub

        Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As AKTIONBERView.AKTIONBERRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As AKTIONBERView.AKTIONBERTable.AKTIONBERRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Always True for this view class.
        ''' </summary>
        Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTIONBERView.AKTIONBERRowView)
            End Get
        End Property
#End Region

#Region "View Factory Methods"
        ''' <summary>
        ''' Casts innerRow with DirectCast, so anything other than an AKTIONBERRow, or a subclass of
        ''' it, raises InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New AKTIONBERRowView(Me, DirectCast(innerRow, AKTIONBERTable.AKTIONBERRow))

        End Function

#End Region
#Region "RowView"

#End Region

        Public Class AKTIONBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.AKTIONBERView.AKTIONBERTable

#Region "Constructors"

            ''' <summary>
            ''' Gives Clone a blank instance to pass to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Public Methods"
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New AKTIONBERTable)

            End Function


            ''' <summary>
            ''' The order of the tests decides the constructor. Nothing comes first and gives a root
            ''' view over this table. The next four branches pass parentRelation with the cast row.
            ''' For example, an AKTIONBERRowView parent produces the overload taking that row view.
            ''' A parent of any other type is delegated to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New AKTIONBERView(Me)

                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then

                    view = New AKTIONBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)

                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then

                    view = New AKTIONBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)

                ElseIf TypeOf parentRow Is AKTIONBERView.AKTIONBERRowView Then

                    view = New AKTIONBERView(CType(parentRow, AKTIONBERView.AKTIONBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is AKTIONBERView.AKTIONBERTable.AKTIONBERRow Then

                    view = New AKTIONBERView(CType(parentRow, AKTIONBERView.AKTIONBERTable.AKTIONBERRow), parentRelation)

                Else

                    view = MyBase.CreateView(parentRelation, parentRow)

                End If

                Return view
            End Function


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Constructs the row against this table, then lets InitRow process it before
                ' returning.
                Return Me.InitRow(New AKTIONBERTable.AKTIONBERRow(Me))
            End Function

#End Region

#Region "Properties"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the class created by NewRow above.
                    Return GetType(AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                End Get
            End Property

#End Region

            Public Class AKTIONBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.AKTIONBERView.AKTIONBERTable.AKTIONBERRow

#Region "Constructors"

                Public Sub New(table As AKTIONBERTable)

                    MyBase.New(table)

                End Sub

#End Region


#Region "Public Methods"

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Row view built by the view's NewRow for each table row, holding the view as its
        ''' container.
        ''' </summary>
        Public Class AKTIONBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.AKTIONBERView.AKTIONBERRowView

#Region "Constructors"

            Public Sub New(container As AKTIONBERView, innerRow As AKTIONBERTable.AKTIONBERRow)

                MyBase.New(container, innerRow)

            End Sub


#End Region

#Region "Public Methods"

#End Region

        End Class
    End Class
End Namespace
