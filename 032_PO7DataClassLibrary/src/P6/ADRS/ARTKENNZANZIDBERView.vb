' Derives concrete types from a base view hierarchy so that views, tables, rows and row views for
' this data are produced as these classes. The table is the entry point. CreateView decides which
' view constructor applies from the parent row's runtime type and otherwise calls the base, while
' NewRow creates derived rows. The view's NewRow turns each row into a derived row view, and each
' RowType property names the class produced by the matching factory.
Imports ObroFen.Data.Specialized

Namespace P6.ADRS

    Public Class ARTKENNZANZIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ARTKENNZANZIDBERView

#Region "Constructors"

        ''' <summary>
        ''' Unparented view over a table. The other constructors attach the view to a parent row via
        ''' a relation and are picked by CreateView.
        ''' </summary>
        Sub New(mt As ARTKENNZANZIDBERTable)

            MyBase.New(mt)

        End Sub

        Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Set to True for this view without any condition.
        ''' </summary>
        Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView)
            End Get
        End Property
#End Region

#Region "View Factory Methods"
        ''' <summary>
        ''' Pairs the view with innerRow. The DirectCast raises InvalidCastException when innerRow
        ''' is not an ARTKENNZANZIDBERRow or a type derived from it.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New ARTKENNZANZIDBERRowView(Me, DirectCast(innerRow, ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow))

        End Function

#End Region
#Region "RowView"

#End Region

        Public Class ARTKENNZANZIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable

#Region "Constructors"

            ''' <summary>
            ''' Protected so that outside callers go through the public parent-table constructor.
            ''' Clone uses it to get a blank instance for InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Public Methods"
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New ARTKENNZANZIDBERTable)

            End Function


            ''' <summary>
            ''' Chooses a view constructor by testing parentRow in order. Nothing gives a root view
            ''' over this table, and parentRelation plays no part. The next four cases pass the cast
            ''' row with parentRelation; for instance, an ADRSView.ADRSRowView parent uses the
            ''' overload for that row view. Any remaining type falls through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New ARTKENNZANZIDBERView(Me)

                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then

                    view = New ARTKENNZANZIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)

                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then

                    view = New ARTKENNZANZIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)

                ElseIf TypeOf parentRow Is ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView Then

                    view = New ARTKENNZANZIDBERView(CType(parentRow, ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow Then

                    view = New ARTKENNZANZIDBERView(CType(parentRow, ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow), parentRelation)

                Else

                    view = MyBase.CreateView(parentRelation, parentRow)

                End If

                Return view
            End Function


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row is tied to this table and initialised by InitRow before it is
                ' returned.
                Return Me.InitRow(New ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow(Me))
            End Function

#End Region

#Region "Properties"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Names the class that NewRow constructs.
                    Return GetType(ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                End Get
            End Property

#End Region

            Public Class ARTKENNZANZIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow

#Region "Constructors"

                Public Sub New(table As ARTKENNZANZIDBERTable)

                    MyBase.New(table)

                End Sub

#End Region


#Region "Public Methods"

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Row view that the view's NewRow creates for each table row, with that view as its
        ''' container.
        ''' </summary>
        Public Class ARTKENNZANZIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView

#Region "Constructors"

            Public Sub New(container As ARTKENNZANZIDBERView, innerRow As ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)

                MyBase.New(container, innerRow)

            End Sub


#End Region

#Region "Public Methods"

#End Region

        End Class
    End Class
End Namespace
