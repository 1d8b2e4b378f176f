' Ties one table to its views and row wrappers. The nested table creates its own rows, and its
' CreateView picks a view constructor by the runtime type of the parent row. The view then wraps
' each table row in a row view through its NewRow. A view covers either the whole table or the
' rows reached from one parent row through a relation. That parent may be an ADRS row or row view,
' or a row or row view of this same table. Each RowType reports exactly the type its NewRow
' builds.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class GRUPPEIDBERView
        Inherits BaseTypes.P6.ADRS.GRUPPEIDBERView

#Region "Constructor"
        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView uses this when it is
        ''' given Nothing as the parent.
        ''' </summary>
        Public Sub New(mt As GRUPPEIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' These four parent-row overloads let CreateView pass the parent with its exact type, with
        ''' the relation that links that parent to this table's rows.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As GRUPPEIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As GRUPPEIDBERTable.GRUPPEIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region
        ''' <summary>
        ''' Returns True in every case, so this view is always reported as usable by the GUI.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps one table row in a row view owned by this view; innerRow must be a GRUPPEIDBERRow,
        ''' or CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New GRUPPEIDBERRowView(Me, CType(innerRow, GRUPPEIDBERTable.GRUPPEIDBERRow))
        End Function
        ''' <summary>
        ''' Kept in step with NewRow above, so the reported type is the row view and not the inner
        ''' table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRUPPEIDBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table side of the pair: it builds the raw rows that views wrap and chooses how a view is
        ''' built for a given parent.
        ''' </summary>
        Public Class GRUPPEIDBERTable
            Inherits BaseTypes.P6.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable

#Region "Constructors"
            ''' <summary>
            ''' Protected, so outside code builds tables through an ADRS parent table, while Clone
            ''' uses this to get a blank instance for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                ' A parameterless table is created here and handed to InitClone, whose result is
                ' returned as the clone.
                Return InitClone(New GRUPPEIDBERTable)
            End Function

            ' Creates a view
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Branches are tested in order; e.g. a parentRow that is an ADRSRowView reaches
                ' the second branch and yields a view scoped by parentRelation to that row, while
                ' Nothing yields a view over this whole table.
                If parentRow Is Nothing Then
                    Return New GRUPPEIDBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New GRUPPEIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New GRUPPEIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is GRUPPEIDBERRowView Then
                    Return New GRUPPEIDBERView(CType(parentRow, GRUPPEIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is GRUPPEIDBERTable.GRUPPEIDBERRow Then
                    Return New GRUPPEIDBERView(CType(parentRow, GRUPPEIDBERTable.GRUPPEIDBERRow), parentRelation)
                Else
                    ' Any parent type not listed above is left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ' Creates rows
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table and passed through InitRow before it is
                ' returned.
                Return InitRow(New GRUPPEIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRUPPEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Table row type: it only binds the base row to this table class, and the view's
            ''' NewRow casts to it.
            ''' </summary>
            Public Class GRUPPEIDBERRow
                Inherits BaseTypes.P6.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                Public Sub New(table As GRUPPEIDBERTable)
                    MyBase.New(table)
                End Sub


            End Class 'Class END

        End Class 'Class GRUPPEIDBERTable END


        ''' <summary>
        ''' Row view built by the view's NewRow, pairing that view with one inner GRUPPEIDBERRow.
        ''' </summary>
        Public Class GRUPPEIDBERRowView
            Inherits BaseTypes.P6.ADRS.GRUPPEIDBERView.GRUPPEIDBERRowView
            Public Sub New(container As GRUPPEIDBERView, innerRow As GRUPPEIDBERTable.GRUPPEIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class 'GRUPPEIDBERRowView

    End Class 'Class GRUPPEIDBERView


End Namespace 'PO7DataClassLibrary.P6.ADRS
