' Typed layer over the generated FNBDST01 view, table, row and row view. The table sits under an
' FNBDView.FNBDTable. CreateView turns a parent row from the FNBD level, or from this same level,
' into a typed view. The view's NewRow wraps each inner table row as an FNBDST01RowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace GS.FNBD

    Public Class FNBDST01View
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View

        ''' <summary>
        ''' Every constructor only upcasts its argument, which picks the base constructor overload
        ''' for that kind of source; an upcast cannot fail.
        ''' </summary>
        Public Sub New(mt As FNBDST01Table)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View.FNBDST01Table))
        End Sub

        Public Sub New(parentRow As FNBDView.FNBDRowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDRowView), relation)
        End Sub

        Public Sub New(parentRow As FNBDView.FNBDTable.FNBDRow, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDTable.FNBDRow), relation)
        End Sub

        Public Sub New(parentRow As FNBDST01RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View.FNBDST01RowView), relation)
        End Sub

        Public Sub New(parentRow As FNBDST01Table.FNBDST01Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View.FNBDST01Table.FNBDST01Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be an FNBDST01Row or a subclass, or CType throws InvalidCastException; the
        ''' result matches RowType.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FNBDST01View.FNBDST01RowView(Me, CType(innerRow, FNBDST01View.FNBDST01Table.FNBDST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FNBDST01View.FNBDST01RowView)
            End Get
        End Property


        Public Class FNBDST01Table
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View.FNBDST01Table

            Protected Sub New()
            End Sub

            Public Sub New(parentTable As FNBDView.FNBDTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDTable))
            End Sub

            ''' <summary>
            ''' The blank copy comes from the protected parameterless constructor, so it is built
            ''' without a parent table before InitClone works on it. Because it is this subclass, it
            ''' keeps the typed NewRow and CreateView.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FNBDST01View.FNBDST01Table)
            End Function


            ''' <summary>
            ''' Tests run in order and the first match wins. Nothing gives a view built from this
            ''' table alone, while FNBD rows or row views, and rows or row views of this level, give
            ''' a view tied to that row and relation. Example: an FNBDView.FNBDRowView takes the
            ''' second branch. A type matching none of these, even a base-class row that is not one
            ''' of these subclasses, goes to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FNBDST01View(Me)

                ElseIf TypeOf parentRow Is FNBDView.FNBDRowView Then
                    Return New FNBDST01View(CType(parentRow, FNBDView.FNBDRowView), parentRelation)

                ElseIf TypeOf parentRow Is FNBDView.FNBDTable.FNBDRow Then
                    Return New FNBDST01View(CType(parentRow, FNBDView.FNBDTable.FNBDRow), parentRelation)

                ElseIf TypeOf parentRow Is FNBDST01View.FNBDST01RowView Then
                    Return New FNBDST01View(CType(parentRow, FNBDST01View.FNBDST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is FNBDST01View.FNBDST01Table.FNBDST01Row Then
                    Return New FNBDST01View(CType(parentRow, FNBDST01View.FNBDST01Table.FNBDST01Row), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function

            ''' <summary>
            ''' The row is built bound to this table, then passed through InitRow, whose result is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FNBDST01View.FNBDST01Table.FNBDST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FNBDST01View.FNBDST01Table.FNBDST01Row)
                End Get
            End Property

            Public Class FNBDST01Row
                Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View.FNBDST01Table.FNBDST01Row


                Public Sub New(table As FNBDST01View.FNBDST01Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

        ''' <summary>
        ''' Row view that FNBDST01View.NewRow pairs with an inner FNBDST01Row; its container is the
        ''' view that produced it.
        ''' </summary>
        Public Class FNBDST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDST01View.FNBDST01RowView

            Public Sub New(container As FNBDST01View, innerRow As FNBDST01View.FNBDST01Table.FNBDST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
