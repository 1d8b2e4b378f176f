' Defines the typed view, table, row and row-view classes for a child level beneath QUVIView. The
' table is built under a QUVITable parent and makes its rows through NewRow. CreateView turns a
' parent row, or no parent, into a view by choosing the constructor that matches the parent's
' runtime type. Each view then wraps inner table rows in ENDACTIVITYRowView, so RowType on the
' table and on the view must keep naming the classes that the two NewRow methods build.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.QUVI
    Public Class ENDACTIVITYView
        Inherits BaseTypes.PS.QUVI.ENDACTIVITYView


        ''' <summary>
        ''' Table-level view over every row of the table; CreateView picks it when no parent row is
        ''' given.
        ''' </summary>
        Public Sub New(mt As ENDACTIVITYTable)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' The four parent-row constructors take a row view or a raw row, from either QUVIView or
        ''' this same type, each paired with the relation that links parent to child.
        ''' </summary>
        Public Sub New(parentRow As QUVIView.QUVIRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As QUVIView.QUVITable.QUVIRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ENDACTIVITYRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ENDACTIVITYTable.ENDACTIVITYRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException for any inner row that is not an ENDACTIVITYRow, so
        ''' this view can only sit over rows from ENDACTIVITYTable.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New ENDACTIVITYRowView(Me, CType(innerRow, ENDACTIVITYTable.ENDACTIVITYRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ENDACTIVITYRowView)
            End Get
        End Property


        Public Class ENDACTIVITYTable
           Inherits BaseTypes.PS.QUVI.ENDACTIVITYView.ENDACTIVITYTable

           ''' <summary>
           ''' Parameterless constructor gives Clone an empty instance to hand to InitClone without
           ''' needing a parent table.
           ''' </summary>
           Protected Sub New()

           End sub
           
            Public Sub New(parentTable As QUVIView.QUVITable)
                 MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ENDACTIVITYTable())
            End Function


            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Tests run in order: Nothing gives a table-level view, then a QUVI row view, a
                ' QUVI row, a row view of this type and a row of this type. For example, a
                ' QUVIRowView with relation R returns New ENDACTIVITYView(rowView, R). A row of
                ' any other class goes to the base implementation.
                If parentRow Is Nothing Then
                    Return New ENDACTIVITYView(Me)
                ElseIf TypeOf parentRow Is QUVIView.QUVIRowView Then
                    Return New ENDACTIVITYView(DirectCast(parentRow, QUVIView.QUVIRowView), parentRelation)
                ElseIf TypeOf parentRow Is QUVIView.QUVITable.QUVIRow Then
                    Return New ENDACTIVITYView(DirectCast(parentRow, QUVIView.QUVITable.QUVIRow), parentRelation)
                ElseIf TypeOf parentRow Is ENDACTIVITYRowView Then
                    Return New ENDACTIVITYView(DirectCast(parentRow, ENDACTIVITYRowView), parentRelation)
                ElseIf TypeOf parentRow Is ENDACTIVITYTable.ENDACTIVITYRow Then
                    Return New ENDACTIVITYView(DirectCast(parentRow, ENDACTIVITYTable.ENDACTIVITYRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ENDACTIVITYRow(Me))
            End Function


            ''' <summary>
            ''' Names the raw row class; the view's RowType names the row-view wrapper instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ENDACTIVITYRow)
                End Get
            End Property


            Public Class ENDACTIVITYRow
               Inherits BaseTypes.PS.QUVI.ENDACTIVITYView.ENDACTIVITYTable.ENDACTIVITYRow
                Public Sub New(table As ENDACTIVITYTable)
                   mybase.New(table)
                End Sub
            End Class

        End Class


        Public Class ENDACTIVITYRowView
           Inherits BaseTypes.PS.QUVI.ENDACTIVITYView.ENDACTIVITYRowView
            Public Sub New(container As ENDACTIVITYView, innerRow As ENDACTIVITYTable.ENDACTIVITYRow)
               mybase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
