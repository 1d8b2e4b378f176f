' Links one table with its views and the row views they produce. The nested table builds its own
' rows, and its CreateView picks a view constructor from the runtime type of the parent row. Views
' then wrap those rows in row views through NewRow. A view shows either the full table or only the
' rows tied by a relation to one parent row. That parent can be an ADRS row or row view, or a row
' or row view from this table. Each RowType names exactly what its NewRow constructs.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class HOCDGR3BERView
        Inherits BaseTypes.P6.ADRS.HOCDGR3BERView

#Region "Constructor"
        ''' <summary>
        ''' Builds a view over the full table with no parent, as CreateView does for a Nothing
        ''' parent row.
        ''' </summary>
        Public Sub New(mt As HOCDGR3BERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' These four overloads accept the parent row in each type CreateView may pass, together
        ''' with the relation to this table's rows.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As HOCDGR3BERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As HOCDGR3BERTable.HOCDGR3BERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region
        ''' <summary>
        ''' Returns True without condition, marking the view as GUI-compatible.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view owned by this view; CType throws
        ''' InvalidCastException unless innerRow is a HOCDGR3BERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HOCDGR3BERRowView(Me, CType(innerRow, HOCDGR3BERTable.HOCDGR3BERRow))
        End Function
        ''' <summary>
        ''' Paired with NewRow above, so it names the row view type rather than the inner table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HOCDGR3BERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table part of the pair: it produces the raw rows that views wrap and selects a view
        ''' constructor for each parent type.
        ''' </summary>
        Public Class HOCDGR3BERTable
            Inherits BaseTypes.P6.ADRS.HOCDGR3BERView.HOCDGR3BERTable

#Region "Constructors"
            ''' <summary>
            ''' Protected, so tables are otherwise made from an ADRS parent table; Clone uses it to
            ''' get an empty table for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                ' Makes a parameterless table and passes it to InitClone, whose result is
                ' returned.
                Return InitClone(New HOCDGR3BERTable)
            End Function

            ' Creates a view
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Tested in order; e.g. a parentRow that is a HOCDGR3BERRowView hits the fourth
                ' branch and gives a view limited by parentRelation to that row, while Nothing
                ' gives a view of the whole table.
                If parentRow Is Nothing Then
                    Return New HOCDGR3BERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New HOCDGR3BERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New HOCDGR3BERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGR3BERRowView Then
                    Return New HOCDGR3BERView(CType(parentRow, HOCDGR3BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGR3BERTable.HOCDGR3BERRow Then
                    Return New HOCDGR3BERView(CType(parentRow, HOCDGR3BERTable.HOCDGR3BERRow), parentRelation)
                Else
                    ' Any other parent type is handled by the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ' Creates rows
            Public Overrides Function NewRow() As ModelRowBase
                ' A row bound to this table is passed through InitRow before it is returned.
                Return InitRow(New HOCDGR3BERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HOCDGR3BERRow)
                End Get
            End Property

            ''' <summary>
            ''' Table row type: it binds the base row to this table class, and the view's NewRow
            ''' casts to it.
            ''' </summary>
            Public Class HOCDGR3BERRow
                Inherits BaseTypes.P6.ADRS.HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow
                Public Sub New(table As HOCDGR3BERTable)
                    MyBase.New(table)
                End Sub


            End Class 'Class END

        End Class 'Class HOCDGR3BERTable END


        ''' <summary>
        ''' Row view that the view's NewRow creates, pairing that view with one inner HOCDGR3BERRow.
        ''' </summary>
        Public Class HOCDGR3BERRowView
            Inherits BaseTypes.P6.ADRS.HOCDGR3BERView.HOCDGR3BERRowView
            Public Sub New(container As HOCDGR3BERView, innerRow As HOCDGR3BERTable.HOCDGR3BERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class 'HOCDGR3BERRowView

    End Class 'Class HOCDGR3BERView


End Namespace 'PO7DataClassLibrary.P6.ADRS
