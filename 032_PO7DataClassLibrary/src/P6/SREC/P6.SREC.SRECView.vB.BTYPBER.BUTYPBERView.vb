' Provides the concrete BUTYPBER view, table, row and row-view classes that sit under an SREC row,
' each forwarding its arguments to the matching BaseTypes class. SRECTable creates BUTYPBERTable
' as one of its children. This table's CreateView then turns a parent row into a BUTYPBERView by
' checking its runtime type, and the view wraps inner rows in BUTYPBERRowView objects through
' NewRow. The view and the table each return their nested row class from RowType, which has to
' agree with what their NewRow methods build.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.SREC
Imports ObroFen.ComponentModel
Imports ObroFen.Data.QueryModel
Namespace P6.SREC

    Public Class BUTYPBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.BUTYPBERView

        Public Sub New(mt As BUTYPBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent overloads cover an SREC row, given as a row view or a raw row, and a
        ''' BUTYPBER row of either form; each forwards the row and the relation untouched.
        ''' </summary>
        Public Sub New(parentRow As SRECView.SRECRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As SRECView.SRECTable.SRECRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BUTYPBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BUTYPBERTable.BUTYPBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' The cast fails with InvalidCastException for any row that is not a BUTYPBERRow; Nothing
        ''' passes through as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BUTYPBERRowView(Me, CType(innerRow, PO7DataClassLibrary.P6.SREC.BUTYPBERView.BUTYPBERTable.BUTYPBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PO7DataClassLibrary.P6.SREC.BUTYPBERView.BUTYPBERRowView)
            End Get
        End Property

        Public Class BUTYPBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.BUTYPBERView.BUTYPBERTable

            ''' <summary>
            ''' Clone needs this form to make an empty instance without a parent SREC table before
            ''' InitClone receives it.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As SRECView.SRECTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BUTYPBERTable())
            End Function

            ''' <summary>
            ''' Tried top to bottom with the first match used: Nothing gives a view over the whole
            ''' table; an SRECTable.SRECRow, for example, fails the row-view test, matches the next
            ''' check and is cast to build a view with parentRelation. Rows of any other class go to
            ''' the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BUTYPBERView(Me)
                ElseIf TypeOf parentRow Is SRECView.SRECRowView Then
                    Return New BUTYPBERView(DirectCast(parentRow, SRECView.SRECRowView), parentRelation)
                ElseIf TypeOf parentRow Is SRECView.SRECTable.SRECRow Then
                    Return New BUTYPBERView(DirectCast(parentRow, SRECView.SRECTable.SRECRow), parentRelation)
                ElseIf TypeOf parentRow Is BUTYPBERRowView Then
                    Return New BUTYPBERView(DirectCast(parentRow, BUTYPBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BUTYPBERTable.BUTYPBERRow Then
                    Return New BUTYPBERView(DirectCast(parentRow, BUTYPBERTable.BUTYPBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Constructs the typed row against this table first, so InitRow always receives the
            ''' BUTYPBERRow type named by RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BUTYPBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(PO7DataClassLibrary.P6.SREC.BUTYPBERView.BUTYPBERTable.BUTYPBERRow)
                End Get
            End Property

            Public Class BUTYPBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.BUTYPBERView.BUTYPBERTable.BUTYPBERRow
                Public Sub New(table As PO7DataClassLibrary.P6.SREC.BUTYPBERView.BUTYPBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class BUTYPBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.BUTYPBERView.BUTYPBERRowView

            Public Sub New(container As PO7DataClassLibrary.P6.SREC.BUTYPBERView, innerRow As PO7DataClassLibrary.P6.SREC.BUTYPBERView.BUTYPBERTable.BUTYPBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
