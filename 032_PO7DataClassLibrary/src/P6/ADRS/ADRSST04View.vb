' Specializes a base view and its nested table, row and row-view types, so that the objects built
' for this data are of these derived classes. The table acts as the factory. CreateView picks a
' view constructor from the runtime type of the parent row, NewRow and Clone produce derived rows
' and copies, and the view's NewRow wraps each table row in a derived row view. The RowType
' properties name the same derived classes that these factories create.
Imports ObroFen.Data.Specialized

Namespace P6.ADRS

    Public Class ADRSST04View
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST04View

#Region "Constructors"

        ''' <summary>
        ''' Root constructor over a whole table. The other four bind the view to a parent row
        ''' through a relation, and the table's CreateView chooses among them.
        ''' </summary>
        Sub New(mt As ADRSST04Table)

            MyBase.New(mt)

        End Sub

        Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSST04View.ADRSST04RowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Sub New(parentRow As ADRSST04View.ADRSST04Table.ADRSST04Row, relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Fixed at True for every instance of this view.
        ''' </summary>
        Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSST04View.ADRSST04RowView)
            End Get
        End Property
#End Region

#Region "View Factory Methods"
        ''' <summary>
        ''' Pairs this view with one table row. DirectCast throws InvalidCastException when innerRow
        ''' is not an ADRSST04Row or a subclass of it.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New ADRSST04RowView(Me, DirectCast(innerRow, ADRSST04Table.ADRSST04Row))

        End Function

#End Region
#Region "RowView"

#End Region

        Public Class ADRSST04Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST04View.ADRSST04Table

#Region "Constructors"

            ''' <summary>
            ''' Used by Clone to build an empty instance, which is then handed to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Public Methods"
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return Me.InitClone(New ADRSST04Table)

            End Function

            ''' <summary>
            ''' Builds the MUFUIDTable child, passing this table in as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim mufuidTable As New PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST04View.MUFUIDTable(Me)

            End Sub


            ''' <summary>
            ''' Dispatches on the runtime type of parentRow. For example, an ADRSView.ADRSRowView
            ''' yields an ADRSST04View bound to that row through parentRelation. Nothing yields a
            ''' root view over this table, with parentRelation unused. Any other row type goes to
            ''' the base class unchanged.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New ADRSST04View(Me)

                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then

                    view = New ADRSST04View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)

                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then

                    view = New ADRSST04View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)

                ElseIf TypeOf parentRow Is ADRSST04View.ADRSST04RowView Then

                    view = New ADRSST04View(CType(parentRow, ADRSST04View.ADRSST04RowView), parentRelation)

                ElseIf TypeOf parentRow Is ADRSST04View.ADRSST04Table.ADRSST04Row Then

                    view = New ADRSST04View(CType(parentRow, ADRSST04View.ADRSST04Table.ADRSST04Row), parentRelation)

                Else

                    view = MyBase.CreateView(parentRelation, parentRow)

                End If

                Return view
            End Function


            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row is bound to this table and passed through InitRow before the caller
                ' gets it.
                Return Me.InitRow(New ADRSST04Table.ADRSST04Row(Me))
            End Function

#End Region

#Region "Properties"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Names the same class that NewRow instantiates.
                    Return GetType(ADRSST04View.ADRSST04Table.ADRSST04Row)
                End Get
            End Property

#End Region

            Public Class ADRSST04Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST04View.ADRSST04Table.ADRSST04Row

#Region "Constructors"

                Public Sub New(table As ADRSST04Table)

                    MyBase.New(table)

                End Sub

#End Region


#Region "Public Methods"

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Row view produced by the view's NewRow, combining the owning view with one table row.
        ''' </summary>
        Public Class ADRSST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSST04View.ADRSST04RowView

#Region "Constructors"

            Public Sub New(container As ADRSST04View, innerRow As ADRSST04Table.ADRSST04Row)

                MyBase.New(container, innerRow)

            End Sub


#End Region

#Region "Public Methods"

#End Region

        End Class
    End Class
End Namespace
