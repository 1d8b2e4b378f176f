' Supplies the typed view, table, row and row-view classes for another child level under QUVIView.
' A STARTACTIVITYTable is created under a QUVITable and makes its rows through NewRow. CreateView
' inspects the runtime type of a parent row and routes it to the matching view constructor. That
' view wraps each inner row in a STARTACTIVITYRowView. The table-side and view-side RowType values
' must keep naming exactly the classes that the corresponding NewRow methods instantiate.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.QUVI
    Public Class STARTACTIVITYView
        Inherits BaseTypes.PS.QUVI.STARTACTIVITYView


        ''' <summary>
        ''' Used for a view over the whole table; CreateView chooses it when it receives no parent
        ''' row.
        ''' </summary>
        Public Sub New(mt As STARTACTIVITYTable)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Parent rows may be a QUVIView row view or row, or a row view or row of this type, each
        ''' given with its linking relation.
        ''' </summary>
        Public Sub New(parentRow As QUVIView.QUVIRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As QUVIView.QUVITable.QUVIRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STARTACTIVITYRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STARTACTIVITYTable.STARTACTIVITYRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless the inner row is a STARTACTIVITYRow, which ties
        ''' this view to rows made by STARTACTIVITYTable.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New STARTACTIVITYRowView(Me, CType(innerRow, STARTACTIVITYTable.STARTACTIVITYRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(STARTACTIVITYRowView)
            End Get
        End Property


        Public Class STARTACTIVITYTable
           Inherits BaseTypes.PS.QUVI.STARTACTIVITYView.STARTACTIVITYTable

           ''' <summary>
           ''' Exists so Clone can build an empty table and pass it to InitClone without a parent
           ''' table.
           ''' </summary>
           Protected Sub New()

           End sub
           
            Public Sub New(parentTable As QUVIView.QUVITable)
                 MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STARTACTIVITYTable())
            End Function


            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The branches are checked top to bottom: no parent, QUVI row view, QUVI row, own
                ' row view, own row. For example, a QUVIRow with relation R yields New
                ' STARTACTIVITYView(row, R). Unlisted row classes fall through to
                ' MyBase.CreateView.
                If parentRow Is Nothing Then
                    Return New STARTACTIVITYView(Me)
                ElseIf TypeOf parentRow Is QUVIView.QUVIRowView Then
                    Return New STARTACTIVITYView(DirectCast(parentRow, QUVIView.QUVIRowView), parentRelation)
                ElseIf TypeOf parentRow Is QUVIView.QUVITable.QUVIRow Then
                    Return New STARTACTIVITYView(DirectCast(parentRow, QUVIView.QUVITable.QUVIRow), parentRelation)
                ElseIf TypeOf parentRow Is STARTACTIVITYRowView Then
                    Return New STARTACTIVITYView(DirectCast(parentRow, STARTACTIVITYRowView), parentRelation)
                ElseIf TypeOf parentRow Is STARTACTIVITYTable.STARTACTIVITYRow Then
                    Return New STARTACTIVITYView(DirectCast(parentRow, STARTACTIVITYTable.STARTACTIVITYRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New STARTACTIVITYRow(Me))
            End Function


            ''' <summary>
            ''' Table-level row type, distinct from the view's RowType, which reports the
            ''' STARTACTIVITYRowView wrapper.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(STARTACTIVITYRow)
                End Get
            End Property


            Public Class STARTACTIVITYRow
               Inherits BaseTypes.PS.QUVI.STARTACTIVITYView.STARTACTIVITYTable.STARTACTIVITYRow
                Public Sub New(table As STARTACTIVITYTable)
                   mybase.New(table)
                End Sub
            End Class

        End Class


        Public Class STARTACTIVITYRowView
           Inherits BaseTypes.PS.QUVI.STARTACTIVITYView.STARTACTIVITYRowView
            Public Sub New(container As STARTACTIVITYView, innerRow As STARTACTIVITYTable.STARTACTIVITYRow)
               mybase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
