' Binds the generic view, table and row base types for the FRMOST04ST02 level to concrete nested
' classes, so the data model produces GUI-ready instances of this library's types. A
' FRMOST04ST02Table builds rows through NewRow and views through CreateView. CreateView picks a
' view constructor from the runtime type of the parent row. The view then wraps each inner table
' row in a FRMOST04ST02RowView. The parent may sit at the FRMOST04 level or at this same level, so
' both a row view and a raw row from either level are accepted.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.FRMO

    Public Class FRMOST04ST02View
        Inherits PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST04ST02View

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView uses this form when it
        ''' gets Nothing as the parent.
        ''' </summary>
        Public Sub New(ByVal mt As FRMOST04ST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Each parent-row constructor passes the row and relation straight to the base view. The
        ''' four overloads differ only in static type, and CreateView selects one by a runtime type
        ''' check.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRMOST04View.FRMOST04RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRMOST04View.FRMOST04Table.FRMOST04Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRMOST04ST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRMOST04ST02Table.FRMOST04ST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast makes a row of any other type fail with InvalidCastException instead of being
        ''' wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FRMOST04ST02RowView(Me, DirectCast(innerRow, FRMOST04ST02Table.FRMOST04ST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FRMOST04ST02RowView)
            End Get
        End Property

        Public Class FRMOST04ST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST04ST02View.FRMOST04ST02Table

            ''' <summary>
            ''' Clone relies on this constructor, which takes no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As FRMOST04View.FRMOST04Table)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FRMOST04ST02Table())
            End Function

            ''' <summary>
            ''' Checks run in order and the first match wins: Nothing gives a parentless view, then
            ''' come a FRMOST04 row view, a FRMOST04 row, a row view of this level and a row of this
            ''' level. For example, a FRMOST04RowView parent returns New FRMOST04ST02View(rowView,
            ''' parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FRMOST04ST02View(Me)
                End If
                If TypeOf parentRow Is FRMOST04View.FRMOST04RowView Then
                    Return New FRMOST04ST02View(CType(parentRow, FRMOST04View.FRMOST04RowView), parentRelation)
                End If
                If TypeOf parentRow Is FRMOST04View.FRMOST04Table.FRMOST04Row Then
                    Return New FRMOST04ST02View(CType(parentRow, FRMOST04View.FRMOST04Table.FRMOST04Row), parentRelation)
                End If
                If TypeOf parentRow Is FRMOST04ST02RowView Then
                    Return New FRMOST04ST02View(CType(parentRow, FRMOST04ST02RowView), parentRelation)
                End If
                If TypeOf parentRow Is FRMOST04ST02Table.FRMOST04ST02Row Then
                    Return New FRMOST04ST02View(CType(parentRow, FRMOST04ST02Table.FRMOST04ST02Row), parentRelation)
                End If
                ' Any other parent type is left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new row is bound to this table and passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FRMOST04ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(FRMOST04ST02Row)
                End Get
            End Property

            Public Class FRMOST04ST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST04ST02View.FRMOST04ST02Table.FRMOST04ST02Row

                Public Sub New(ByVal table As FRMOST04ST02Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class FRMOST04ST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST04ST02View.FRMOST04ST02RowView

            Public Sub New(ByVal container As FRMOST04ST02View, ByVal innerRow As FRMOST04ST02Table.FRMOST04ST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
