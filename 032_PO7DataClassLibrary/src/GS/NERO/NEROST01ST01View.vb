' Typed layer for the NEROST01ST01 level: a table under NEROST01Table, a view over it, and row and
' row-view subclasses. When the table builds its children, it creates one CONTENTIDBERTable with
' itself as parent, forming the chain NEROST01, NEROST01ST01, CONTENTIDBER. CreateView chooses
' among four typed constructors by the parent row's type, and the view's NewRow wraps inner
' NEROST01ST01Row objects.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace GS.NERO

    Public Class NEROST01ST01View
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View

        ''' <summary>
        ''' Every constructor upcasts to the generated base type so that the matching base overload
        ''' runs. A parent may be a NEROST01 row or row view, or a row or row view of this same
        ''' level.
        ''' </summary>
        Public Sub New(mt As NEROST01ST01Table)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01Table))
        End Sub

        Public Sub New(parentRow As NEROST01View.NEROST01RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01RowView), relation)
        End Sub

        Public Sub New(parentRow As NEROST01View.NEROST01Table.NEROST01Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table.NEROST01Row), relation)
        End Sub

        Public Sub New(parentRow As NEROST01ST01View.NEROST01ST01RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01RowView), relation)
        End Sub

        Public Sub New(parentRow As NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType requires innerRow to be a NEROST01ST01Row; anything else throws
            ' InvalidCastException.
            Return New NEROST01ST01View.NEROST01ST01RowView(Me, CType(innerRow, NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NEROST01ST01View.NEROST01ST01RowView)
            End Get
        End Property


        Public Class NEROST01ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01Table

            Protected Sub New()
            End Sub

            Public Sub New(parentTable As NEROST01View.NEROST01Table)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table))
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The blank copy is built with the protected constructor, without a parent table.
                ' It stays this subclass, so its NewRow, CreateView and CreateChildTables remain
                ' the typed ones.
                Return InitClone(New NEROST01ST01View.NEROST01ST01Table)
            End Function


            Protected Overrides Sub CreateChildTables()
                ' Creates the single child level, CONTENTIDBER, passing Me as its parent. The
                ' CONTENTIDBERTable constructor forwards that parent to its base constructor,
                ' which is the only link made here.
                Dim contentidberTable As New PO7DataClassLibrary.GS.NERO.CONTENTIDBERView.CONTENTIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' The first matching test wins, with the row view checked before the row at each
            ''' level. Example: a NEROST01RowView takes the second branch and yields a view bound to
            ''' that row and parentRelation. Nothing is handled by the first branch, and a row
            ''' matching none of the four types by the last.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New NEROST01ST01View(Me)

                ElseIf TypeOf parentRow Is NEROST01View.NEROST01RowView Then
                    Return New NEROST01ST01View(CType(parentRow, NEROST01View.NEROST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01View.NEROST01Table.NEROST01Row Then
                    Return New NEROST01ST01View(CType(parentRow, NEROST01View.NEROST01Table.NEROST01Row), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01ST01View.NEROST01ST01RowView Then
                    Return New NEROST01ST01View(CType(parentRow, NEROST01ST01View.NEROST01ST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row Then
                    Return New NEROST01ST01View(CType(parentRow, NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table, and whatever InitRow returns is the result.
                Return InitRow(New NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row)
                End Get
            End Property

            Public Class NEROST01ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row


                Public Sub New(table As NEROST01ST01View.NEROST01ST01Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

        ''' <summary>
        ''' What the view's NewRow produces for each inner NEROST01ST01Row.
        ''' </summary>
        Public Class NEROST01ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01RowView

            Public Sub New(container As NEROST01ST01View, innerRow As NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
