' Typed layer for the NEROST01ST02 level, a second child of NEROST01 beside NEROST01ST01. A
' NEROST01ST02Table is built under a NEROST01Table, and its CreateView returns a NEROST01ST02View
' suited to the parent row it is given. That view's NewRow wraps each inner NEROST01ST02Row as a
' NEROST01ST02RowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace GS.NERO

    Public Class NEROST01ST02View
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View

        ''' <summary>
        ''' Each overload just upcasts its argument, which picks the base constructor for that kind
        ''' of source; the relation is passed through unchanged.
        ''' </summary>
        Public Sub New(mt As NEROST01ST02View.NEROST01ST02Table)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View.NEROST01ST02Table))
        End Sub

        Public Sub New(parentRow As NEROST01View.NEROST01RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01RowView), relation)
        End Sub

        Public Sub New(parentRow As NEROST01View.NEROST01Table.NEROST01Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table.NEROST01Row), relation)
        End Sub

        Public Sub New(parentRow As NEROST01ST02View.NEROST01ST02RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View.NEROST01ST02RowView), relation)
        End Sub

        Public Sub New(parentRow As NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' innerRow has to be a NEROST01ST02Row, or CType throws InvalidCastException; RowType
            ' names the same row-view type.
            Return New NEROST01ST02View.NEROST01ST02RowView(Me, CType(innerRow, NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NEROST01ST02View.NEROST01ST02RowView)
            End Get
        End Property


        Public Class NEROST01ST02Table
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View.NEROST01ST02Table

            ''' <summary>
            ''' Within this class, only Clone calls this; it builds an instance without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As NEROST01View.NEROST01Table)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table))
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returns the blank subclass instance after InitClone, so the copy still creates
                ' NEROST01ST02Row objects and typed views.
                Return InitClone(New NEROST01ST02View.NEROST01ST02Table)
            End Function


            ''' <summary>
            ''' Dispatches on the parent's type, and the first match wins. Nothing gives a view from
            ''' this table alone. A NEROST01 row view or row, or a row view or row of this level,
            ''' gives a view tied to that row and parentRelation. Example: a NEROST01ST02RowView
            ''' from this level takes the fourth branch. Any other type, even the generated base row
            ''' types, goes to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New NEROST01ST02View(Me)

                ElseIf TypeOf parentRow Is NEROST01View.NEROST01RowView Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01View.NEROST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01View.NEROST01Table.NEROST01Row Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01View.NEROST01Table.NEROST01Row), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01ST02View.NEROST01ST02RowView Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01ST02View.NEROST01ST02RowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Constructs the row against this table and returns it after InitRow.
                Return InitRow(New NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row)
                End Get
            End Property

            Public Class NEROST01ST02Row
                Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row


                Public Sub New(table As NEROST01ST02View.NEROST01ST02Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

        ''' <summary>
        ''' Row view paired with an inner NEROST01ST02Row; its container is the NEROST01ST02View
        ''' that created it.
        ''' </summary>
        Public Class NEROST01ST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST02View.NEROST01ST02RowView

            Public Sub New(container As NEROST01ST02View, innerRow As NEROST01ST02View.NEROST01ST02Table.NEROST01ST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
